''' <summary>Jobs 11 and 12: exam simulation from Frm_Simular2_Menu, and the written exam.</summary>
Public Class Job11_Simulacion
    ''' <summary>
    ''' Three subjects with 3, 2 and 2 questions and coefficients 3, 2 and 5; the final grade tested
    ''' below is built from these numbers.
    ''' </summary>
    Private Function Menu() As Frm_Simular2_Menu
        Preparar()
        EXAMEN_1 = "INGLÉS" : EXAMEN_2 = "RRGG" : EXAMEN_3 = "ESPECIALIDAD" : TPREG_elegida = "1"
        CANTpregEXAMEN_INGLES = 3 : CANTpregEXAMEN_RRGG = 2 : CANTpregEXAMEN_TECNICA_ESPECIALIDAD = 2
        COEFICIENTE_INGLES = 3 : COEFICIENTE_RRGG = 2 : COEFICIENTE_TECNICA_ESPECIALIDAD = 5
        Dim m = Entrenador.My.MyProject.Forms.Frm_Simular2_Menu
        m.Show()
        Return m
    End Function

    ''' <summary>
    ''' Invokes the menu label's click handler by name, then requires exactly one exam window and a
    ''' hidden menu.
    ''' </summary>
    Private Function Abrir(m As Frm_Simular2_Menu, etiqueta As String) As Frm_Simular3_Examen
        Llamar(m, etiqueta & "_Click", m, EventArgs.Empty)
        Dim ex = Application.OpenForms.OfType(Of Frm_Simular3_Examen).Single()
        Assert.False(m.Visible)
        Return ex
    End Function

    ''' <summary>Answers question i with its right letter when bien, else with another one.</summary>
    Private Sub Responder(ex As Frm_Simular3_Examen, bien As Boolean)
        ' The number is taken from the label "Pregunta n de m" by splitting on spaces, so for
        ' "Pregunta 2 de 3" it uses Id 2 of zExam, which assumes zExam Ids follow the shown
        ' numbering.
        Dim correcta = CStr(Escalar(DATOS_BD_IR, "SELECT Respuesta FROM zExam WHERE Id = " & ex.Lb_NumPregunta.Text.Split(" "c)(1)))
        Dim letra = If(bien, correcta, If(correcta = "A", "B", "A"))
        ' Each option is a RadioButton whose Tag holds its letter, and Single fails unless exactly
        ' one option carries that letter.
        ex.Controls.OfType(Of RadioButton).Single(Function(r) CStr(r.Tag) = letra).Checked = True
        ' The form moves on only when Btn_Siguiente is enabled; otherwise the chosen answer stays
        ' checked on the current question.
        If ex.Btn_Siguiente.Enabled Then ex.Btn_Siguiente.PerformClick()
    End Sub

    Private Sub Enviar(ex As Frm_Simular3_Examen, boton As String)
        ' The confirmation dialog is answered with the given button text, and that choice decides
        ' whether the exam is sent or kept open.
        Al(Function(f) TypeOf f Is Frm_Simular4_Confirmacion, Sub(f) Pulsar(f, boton))
        ex.Btn_Terminar.PerformClick()
    End Sub

    <Fact>
    Public Sub Examen_SeCalificaYDaLaBoletaFinal()
        EnHilo(Sub()
                   Dim m = Menu()
                   Dim ex = Abrir(m, "Lb_Exam_Ingles")
                   ' The time allowed is the three INGLÉS questions times 60, which gives 180.
                   Assert.Equal(3 * 60, TIEMPOEXAMEN)
                   Assert.Equal(3L, Escalar(DATOS_BD_IR, "SELECT COUNT(*) FROM zExam"))
                   ' Right, wrong, right: two correct out of three.
                   Responder(ex, True) : Responder(ex, False) : Responder(ex, True)
                   Enviar(ex, "CANCELAR")
                   Assert.False(ex.IsDisposed)
                   Enviar(ex, "ENVIAR TODO Y TERMINAR")
                   Assert.True(ex.IsDisposed)
                   Assert.Equal(2, PREG_CORRECTAS)
                   Assert.Equal(2.0, NOTA_EXAMEN)
                   ' Comparing against 2.0 formatted with "N2" keeps the check independent of the
                   ' culture's decimal separator.
                   Assert.Equal(2.0.ToString("N2"), m.Lb_Nota_Examen_Ingles.Text)
                   Assert.True(m.Chk_Ingles.Checked)
                   Assert.Contains("Su respuesta: ", File.ReadAllText(REPORTE_EXAM_INGLES))
                   Assert.True(m.Visible)

                   ' ESPECIALIDAD: one right answer, then the time runs out (0.5 points a question).
                   ex = Abrir(m, "Lb_Exam_Especialidad")
                   Responder(ex, True)
                   ' Cutting the remaining time to 1 makes the exam's timer run out, so the window
                   ' closes by itself.
                   TIEMPOEXAMEN = 1
                   Assert.True(Esperar(Function() ex.IsDisposed, 5))
                   Assert.True(TIEMPOEXAMENexpirado)
                   Assert.Equal(0.5.ToString("N2"), m.Lb_Nota_Examen_Tecnica.Text)
                   ' The Activated handler is invoked by hand, because that is where the menu
                   ' works out the final grade.
                   Llamar(m, "Frm_Simular2_Menu_Activated", m, EventArgs.Empty)
                   ' T1 takes INGLÉS and ESPECIALIDAD: (2 x 3 + 0.5 x 5) / 10.
                   Assert.True(m.Pnl_NotaFinal.Visible)
                   ' (2 × 3 + 0.5 × 5) / 10 = (6 + 2.5) / 10 = 0.85. The divisor 10 is also the
                   ' sum of the three coefficients set in Menu (3 + 2 + 5).
                   Assert.Equal(0.85.ToString("N2"), m.Lb_NOTA_Final.Text)

                   ' RRGG asks for more questions than the bank has: the exam takes the three there are.
                   Dim textos As New List(Of String)
                   Mensaje("OK", textos, True)
                   ' RRGG is asked for 5 questions, and the exam label then has to read "Pregunta
                   ' 1 de 3" with no message.
                   CANTpregEXAMEN_RRGG = 5
                   ex = Abrir(m, "Lb_Exam_RRGG")
                   Assert.Equal("Pregunta 1 de 3", ex.Lb_NumPregunta.Text)
                   Assert.Empty(textos)
                   ex.Dispose()
                   ' Without a zExam table no exam opens, and the menu stays.
                   m.Show()
                   ' With zExam dropped and RRGG unchecked, clicking the label again has to give a
                   ' single error message and open no exam.
                   Sql(DATOS_BD_IR, "DROP TABLE zExam")
                   m.Chk_RRGG.Checked = False
                   Llamar(m, "Lb_Exam_RRGG_Click", m, EventArgs.Empty)
                   Assert.StartsWith("No se pudo preparar el examen", textos.Single())
                   Assert.False(Application.OpenForms.OfType(Of Frm_Simular3_Examen).Any())
                   Assert.True(m.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExamenEscrito_EscribePreguntasYClave()
        EnHilo(Sub()
                   Dim m = Menu()
                   Mensaje("Yes")
                   Llamar(m, "Pic_Menu_menu_Click", m, EventArgs.Empty)
                   Assert.True(m.Cmb_ExamEscrito.Visible)
                   Dim textos As New List(Of String)
                   Mensaje("Cancel", textos)
                   Al(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso TextoDe(f).StartsWith("El examen se guardó"), Sub(f) Pulsar(f, "OK"))
                   m.Cmb_ExamEscrito.SelectedItem = "RRGG"
                   ' Single requires exactly one written exam file for Bco_RRGG in the Reporte
                   ' folder under the current directory.
                   Dim archivo = Directory.GetFiles(Path.Combine(Environment.CurrentDirectory, "Reporte"), "Examen escrito - Bco_RRGG_*.txt").Single()
                   Dim texto = File.ReadAllText(archivo, Text.Encoding.Default)
                   Assert.Contains("PREGUNTA 2:", texto)
                   Assert.Contains("HOJA DE RESPUESTAS CORRECTAS", texto)
                   ' The answer key has to give each question a letter from A to E.
                   Assert.Matches("Pregunta 2: [A-E]", texto)
               End Sub)
    End Sub
End Class
