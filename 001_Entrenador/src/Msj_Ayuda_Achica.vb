' Fills this help form's labels with question counts that depend on the chosen subject, and reacts
' when the form closes. On load, ASIGNATURA_eligida is matched against EXAMEN_1 or the
' EXAMEN_2/EXAMEN_3 pair to pick one text set, and the six book buttons are relabelled through
' RenombrarBotonesLibros. On closing, the practice form's stopped-timer handler is called before
' this form disposes itself.
Imports System.ComponentModel

Public Class Msj_Ayuda_Achica

    Private Sub Msj_Ayuda_Achica_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A subject matching neither case changes no label, so the designer texts stay.
        Select Case ASIGNATURA_eligida
            Case EXAMEN_1
                Lb_AsignaturaElegida.Text = ASIGNATURA_eligida + " 200 preguntas"
                Call RenombrarBotonesLibros("Book ")
                Lb_2_150.Text = "Banco personal (150 preguntas falladas guardadas)"
                Lb_3_100.Text = "Bco personal (100 preg falladas)"
                Lb_4_10.Text = "10 preg falladas"
                Lb_2_50_verde.Text = "50 fáciles"
                Lb_3_100_verde.Text = "  100 preguntas aprendidas  "
                Lb_4_190_verde.Text = "               190 preguntas aprendidas                "
                Lb_200_verde.Text = "                                    200 aprendidas                                    "
                Lb_2_aprendidas.Text = "50 aprendidas"
                Lb_3_aprendidas.Text = "90 aprendidas"
                Lb_4_aprendidas.Text = "10 aprendidas"
            ' EXAMEN_2 and EXAMEN_3 share one text set, including the "Reglamento " button prefix.
            Case EXAMEN_2, EXAMEN_3
                Lb_AsignaturaElegida.Text = ASIGNATURA_eligida + " 100 preguntas"
                Call RenombrarBotonesLibros("Reglamento ")
                Lb_2_150.Text = "Banco personal (80 preguntas falladas guardadas)"
                Lb_3_100.Text = "Bco personal (50 preg falladas)"
                Lb_4_10.Text = "10 preg falladas"
                Lb_2_50_verde.Text = "20 fáciles"
                Lb_3_100_verde.Text = "  50 preguntas aprendidas  "
                Lb_4_190_verde.Text = "               90 preguntas aprendidas                "
                Lb_200_verde.Text = "                                    100 aprendidas                                    "
                Lb_2_aprendidas.Text = "30 aprendidas"
                Lb_3_aprendidas.Text = "40 aprendidas"
                Lb_4_aprendidas.Text = "10 aprendidas"
        End Select
    End Sub

    ''' <summary>
    ''' Looks up Btn_1 to Btn_6 by name inside GrpBox1 only; for example, nombre "Book " gives Btn_3
    ''' the text "Book 3".
    ''' </summary>
    Sub RenombrarBotonesLibros(ByVal nombre As String)
        For numLibro As Integer = 1 To 6
            Dim nombreObjeto As String = "Btn_" + numLibro.ToString()
            Dim btn As Button = TryCast(GrpBox1.Controls(nombreObjeto), Button)
            ' A missing control, or one that is not a Button, makes TryCast return Nothing and is
            ' skipped.
            If btn IsNot Nothing Then
                btn.Text = nombre + numLibro.ToString()
            End If
        Next
    End Sub

    Private Sub Msj_Ayuda_Achica_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        ' Calls the handler directly, passing the timer image as sender, as a click on it would.
        Frm_Practicar.ImgTimerDetenido_Click(Frm_Practicar.ImgTimerDetenido, EventArgs.Empty)
        Me.Dispose()
    End Sub
End Class
