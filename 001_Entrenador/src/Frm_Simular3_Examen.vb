Imports System.Data.OleDb
Imports System.Globalization

''' <summary>
''' Takes the exam that Frm_Simular2_Menu wrote into zExam: one question at a time against the
''' clock, then grades it and hands the grade back to the menu.
''' </summary>
Public Class Frm_Simular3_Examen
    ''' <summary>
    ''' One connection serves every method here. It is opened only around each command and closed
    ''' again, so no reader or command outlives a single step.
    ''' </summary>
    Dim Data_conIR As New OleDb.OleDbConnection(CONSTRING & DATOS_BD_IR & JETOLE & PwdKey)
    ''' <summary>
    ''' Loaded once in Load, in Id order, so a question's number on screen is its row position plus
    ''' one. Its RespuestaUsuario column is kept equal to the table on disk, so going back and the
    ''' report both show the chosen letter.
    ''' </summary>
    Dim dtExam As New DataTable
    ''' <summary>
    ''' Zero-based position of the shown row in dtExam. Only the two navigation buttons change it,
    ''' and MostrarPregunta enables them so it stays within 0 to Count - 1.
    ''' </summary>
    Dim indice As Integer
    ''' <summary>
    ''' True while MostrarPregunta restores the stored answer, so Rb_CheckedChanged does not write
    ''' that restored answer back to the table as a new one.
    ''' </summary>
    Dim cargando As Boolean

    Private Sub Frm_Simular3_Examen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Lb_Asignatura.Text = "EXAMEN DE " & ASIGNATURA_eligida
        ' One minute a question, the first of the practice screen's warnings (one and two
        ' minutes).
        TIEMPOEXAMEN = CANTpregEXAMEN * 60
        ' Example: 3 questions give 180, which MostrarTiempo shows as "03:00". Clearing the expiry
        ' flag matters because EscribeReporte reads it.
        TIEMPOEXAMENexpirado = False
        ' Fill opens and closes the closed connection itself, so no Open is needed here.
        Using da As New OleDbDataAdapter("SELECT * FROM zExam ORDER BY Id", Data_conIR)
            da.Fill(dtExam)
        End Using
        indice = 0
        ' The first question and the full time are shown before the timer starts, so the first
        ' tick already counts down from the full time.
        MostrarPregunta()
        MostrarTiempo()
        Timer_Examen.Start()
    End Sub

    ''' <summary>
    ''' Each button's Tag serves as its letter. It builds the Alternativa column name and is the
    ''' value stored as the answer and compared with Respuesta.
    ''' </summary>
    Private Function Opciones() As RadioButton()
        Return {Rb_A, Rb_B, Rb_C, Rb_D, Rb_E}
    End Function

    Private Sub MostrarPregunta()
        ' The buttons are set before the empty check. An exam with no rows therefore has both
        ' buttons disabled and shows nothing.
        Btn_Anterior.Enabled = indice > 0
        Btn_Siguiente.Enabled = indice < dtExam.Rows.Count - 1
        If dtExam.Rows.Count = 0 Then Return
        Dim fila As DataRow = dtExam.Rows(indice)
        cargando = True
        Lb_NumPregunta.Text = $"Pregunta {indice + 1} de {dtExam.Rows.Count}"
        Txt_Pregunta.Text = fila("Pregunta").ToString
        For Each rb As RadioButton In Opciones()
            rb.Text = rb.Tag & ". " & fila("Alternativa" & rb.Tag).ToString
            ' An unanswered question (empty RespuestaUsuario) matches no Tag, so all five buttons
            ' are left unchecked.
            rb.Checked = (fila("RespuestaUsuario").ToString = rb.Tag)
        Next
        cargando = False
    End Sub

    Private Sub MostrarTiempo()
        Lb_Tiempo.Text = "Tiempo: " & (TIEMPOEXAMEN \ 60).ToString("00") & ":" & (TIEMPOEXAMEN Mod 60).ToString("00")
    End Sub

    Private Sub Rb_CheckedChanged(sender As Object, e As EventArgs) Handles Rb_A.CheckedChanged, Rb_B.CheckedChanged, Rb_C.CheckedChanged, Rb_D.CheckedChanged, Rb_E.CheckedChanged
        Dim rb As RadioButton = CType(sender, RadioButton)
        ' Changing the choice raises this event for the button that lost the check as well. Only
        ' the newly checked one goes on.
        If cargando OrElse Not rb.Checked Then Return
        Dim fila As DataRow = dtExam.Rows(indice)
        ' The row is updated in memory too, so revisiting the question shows the answer again
        ' without reloading dtExam.
        fila("RespuestaUsuario") = rb.Tag
        ' Marca "1" marks the question as answered; Puntaje "1" marks a right answer.
        Using cmd As New OleDbCommand("UPDATE zExam SET RespuestaUsuario = ?, Marca = ?, Puntaje = ? WHERE Id = ?", Data_conIR)
            ' OLE DB binds parameters by position, so the four values must be added in the order
            ' of the ? marks.
            cmd.Parameters.AddWithValue("@resp", rb.Tag)
            cmd.Parameters.AddWithValue("@marca", "1")
            ' Example: Tag "C" with Respuesta "C" stores "1", and any other letter stores "0".
            ' Changing the answer rewrites the score, so only the last choice counts.
            cmd.Parameters.AddWithValue("@puntaje", If(rb.Tag = fila("Respuesta").ToString, "1", "0"))
            cmd.Parameters.AddWithValue("@id", fila("Id"))
            Data_conIR.Open()
            cmd.ExecuteNonQuery()
            Data_conIR.Close()
        End Using
    End Sub

    Private Sub Btn_Anterior_Click(sender As Object, e As EventArgs) Handles Btn_Anterior.Click
        ' There is no bounds check. This relies on MostrarPregunta having disabled the button at
        ' the first question.
        indice -= 1
        MostrarPregunta()
    End Sub

    Private Sub Btn_Siguiente_Click(sender As Object, e As EventArgs) Handles Btn_Siguiente.Click
        indice += 1
        MostrarPregunta()
    End Sub

    Private Sub Timer_Examen_Tick(sender As Object, e As EventArgs) Handles Timer_Examen.Tick
        ' MostrarTiempo reads TIEMPOEXAMEN as seconds, and each tick takes one off.
        TIEMPOEXAMEN -= 1
        MostrarTiempo()
        ' Testing <= 0 rather than = 0 still ends the exam if the count ever goes past zero.
        If TIEMPOEXAMEN <= 0 Then
            TIEMPOEXAMENexpirado = True
            TerminarExamen()
        End If
    End Sub

    Private Sub Btn_Terminar_Click(sender As Object, e As EventArgs) Handles Btn_Terminar.Click
        ' The confirmation dialog is modal and leaves its answer in TERMINAR_EXAMEN. The exam ends
        ' only when that flag is set.
        Frm_Simular4_Confirmacion.ShowDialog()
        If TERMINAR_EXAMEN Then
            TerminarExamen()
        End If
    End Sub

    Private Sub TerminarExamen()
        ' The timer is stopped first, so a tick cannot call TerminarExamen a second time while
        ' grading runs.
        Timer_Examen.Stop()
        Data_conIR.Open()
        Using cmd As New OleDbCommand("SELECT COUNT(*) FROM zExam WHERE Puntaje = '1'", Data_conIR)
            ' Grading counts rows on disk with Puntaje '1' (a text value), not rows in dtExam.
            ' Each right answer therefore counts once, however often it was changed.
            PREG_CORRECTAS = CInt(cmd.ExecuteScalar())
        End Using
        Data_conIR.Close()
        ' The points per right answer depend on the subject, and any subject other than EXAMEN_1
        ' or EXAMEN_2 takes the technical value. Example: 2 right with a PUNTOS text of "2.5" give
        ' 5.0, shown as "5.00".
        Dim puntos As String = PUNTOS_TECNICA_ESPECIALIDAD
        If ASIGNATURA_eligida = EXAMEN_1 Then puntos = PUNTOS_INGLES
        If ASIGNATURA_eligida = EXAMEN_2 Then puntos = PUNTOS_RRGG
        ' The PUNTOS_ texts use a dot as the decimal separator, whatever the culture.
        NOTA_EXAMEN = PREG_CORRECTAS * Double.Parse(puntos, CultureInfo.InvariantCulture)
        Dim reporte As String = EscribeReporte()
        ' The same three-way choice routes the report path, the grade label and the done check box
        ' to the menu's row for this subject.
        Select Case ASIGNATURA_eligida
            Case EXAMEN_1
                REPORTE_EXAM_INGLES = reporte
                Frm_Simular2_Menu.Lb_Nota_Examen_Ingles.Text = NOTA_EXAMEN.ToString("N2")
                Frm_Simular2_Menu.Chk_Ingles.Checked = True
            Case EXAMEN_2
                REPORTE_EXAM_RRGG = reporte
                Frm_Simular2_Menu.Lb_Nota_Examen_RRGG.Text = NOTA_EXAMEN.ToString("N2")
                Frm_Simular2_Menu.Chk_RRGG.Checked = True
            Case Else
                REPORTE_EXAM_TECNICA_ESPECIALIDAD = reporte
                Frm_Simular2_Menu.Lb_Nota_Examen_Tecnica.Text = NOTA_EXAMEN.ToString("N2")
                Frm_Simular2_Menu.Chk_Tecnica.Checked = True
        End Select
        ' Disposing the form before the menu is shown means each exam runs on a new instance that
        ' loads zExam again.
        Me.Dispose()
        Frm_Simular2_Menu.Show()
    End Sub

    Private Function EscribeReporte() As String
        ' The timestamp goes down to the second, so two reports for one subject written in the
        ' same second share a name and the second one overwrites the first.
        Dim ruta As String = IO.Path.Combine(CARPETA_REPORTE, $"Examen - Bco_{ASIGNATURA_eligida}_{Date.Now:yyyyMMdd_HHmmss}.txt")
        Dim contenido As New System.Text.StringBuilder()
        contenido.AppendLine("EXAMEN - " & ASIGNATURA_eligida.ToUpper())
        contenido.AppendLine(DBGRADO & " " & APELLIDOS_NOMBRES)
        contenido.AppendLine("Fecha: " & Date.Now.ToString("dd/MM/yyyy HH:mm"))
        contenido.AppendLine($"Correctas: {PREG_CORRECTAS} de {dtExam.Rows.Count}    Nota: {NOTA_EXAMEN:N2}")
        ' Written only when the timer ran out, not when the candidate ended the exam.
        If TIEMPOEXAMENexpirado Then contenido.AppendLine("El tiempo del examen terminó.")
        contenido.AppendLine(New String("_"c, 70))
        For i As Integer = 0 To dtExam.Rows.Count - 1
            Dim fila As DataRow = dtExam.Rows(i)
            contenido.AppendLine()
            contenido.AppendLine($"PREGUNTA {i + 1}:")
            contenido.AppendLine(fila("Pregunta").ToString)
            ' The letters are fixed to A–E, matching the five option buttons.
            For Each letra As String In {"A", "B", "C", "D", "E"}
                contenido.AppendLine($"  {letra}. {fila("Alternativa" & letra)}")
            Next
            contenido.AppendLine($"Su respuesta: {fila("RespuestaUsuario")}    Respuesta correcta: {fila("Respuesta")}")
        Next
        ' Encoding.Default writes in the system's default code page. The returned path is what
        ' TerminarExamen stores in the report global.
        IO.File.WriteAllText(ruta, contenido.ToString(), System.Text.Encoding.Default)
        Return ruta
    End Function
End Class
