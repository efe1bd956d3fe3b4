' Lets the trainee start one of three simulated exams, print a written exam, or see a final grade
' once the required exams are checked off. Starting an exam first sets the shared
' ASIGNATURA_eligida and CANTpregEXAMEN. Then LimpiarTablaZExam empties zExam, LLenaStrPregExam
' puts random question Ids from the subject's bank into LISTA_IDS_PREGUNTAS, and CreaBcoExamen
' copies each of those questions into zExam with its alternatives shuffled. These steps must run
' in that order, because each one reads what the one before it left behind. The written-exam path
' runs the same three steps and then exports zExam as a text file with an answer key. Question
' banks are read through the connection chosen by subject, while zExam is always reached through
' the IR database.
Imports System.Data.OleDb
Imports System.IO.File
Imports System.Windows.Forms.LinkLabel
Imports Microsoft.VisualBasic.FileIO

Public Class Frm_Simular2_Menu
    ''' <summary>
    ''' Data_con reaches the ES database and Data_conIR the IR database, which also holds zExam.
    ''' Their connection strings are reused to open short-lived connections, so changing these
    ''' strings moves every read and write in the form.
    ''' </summary>
    Dim Data_con As New OleDb.OleDbConnection(CONSTRING & DATOS_BD_ES & JETOLE & PwdKey),
        Data_conIR As New OleDb.OleDbConnection(CONSTRING & DATOS_BD_IR & JETOLE & PwdKey),
        Data_com As New OleDb.OleDbCommand
    ''' <summary>
    ''' Staging fields for the question row being copied in CreaBcoExamen. Each loop pass overwrites
    ''' them before its INSERT uses them.
    ''' </summary>
    Dim IdPreg As Integer
    ''' <summary>
    ''' respUsu is never assigned in this class, so every zExam row gets its declared empty string.
    ''' marc and punt are reset to "0" for each question.
    ''' </summary>
    Dim preg As String = "",
    opcA As String = "",
    opcB As String = "",
    opcC As String = "",
    opcD As String = "",
    opcE As String = "",
    resp As String = "",
    respUsu As String = "",
    marc As String = "",
    punt As String = "",
    respuesta As String,
    obs As String = ""


    ''' <summary>
    ''' Sets up the menu each time the form loads. The three exam links are shown only for subjects
    ''' whose question count is above zero.
    ''' </summary>
    Private Sub Frm_Simular2_Menu_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'llena info Lb_Identificacion.Text
        Lb_Identificacion.Text = DBGRADO & " " & APELLIDOS_NOMBRES

        ' EXAMEN_1, EXAMEN_2 and EXAMEN_3 are also the subject names used in Bco_ table names and
        ' in ObtenerConexionPorAsignatura, so they feed both the label text and the queries.
        Lb_Exam_Ingles.Text = "EXAMEN DE " & EXAMEN_1
        Lb_Exam_RRGG.Text = "EXAMEN DE " & EXAMEN_2
        Lb_Exam_Especialidad.Text = "EXAMEN DE " & EXAMEN_3

        'inicializa los CHECK y el REPORTE_EXAMEN
        Chk_Ingles.Checked = False
        Chk_RRGG.Checked = False
        Chk_Tecnica.Checked = False
        REPORTE_EXAM_INGLES = ""
        REPORTE_EXAM_RRGG = ""
        REPORTE_EXAM_TECNICA_ESPECIALIDAD = ""
        ' Inicializa las posiciones de la nota final
        Pnl_NotaFinal.Location = New Point(8, 325)
        Pnl_NotaFinal.Size = New Size(988, 250)


        'CANTIDAD de PREGUNTAS - Ingles
        If CANTpregEXAMEN_INGLES > 0 Then
            Pic_Hoja_Chk_Ingles.Visible = True
            Lb_Exam_Ingles.Visible = True
            Chk_Ingles.Visible = True
        Else
            Pic_Hoja_Chk_Ingles.Visible = False
            Lb_Exam_Ingles.Visible = False
            Chk_Ingles.Visible = False
        End If

        'CANTIDAD de PREGUNTAS - RRGG
        If CANTpregEXAMEN_RRGG > 0 Then
            Pic_Hoja_Chk_RRGG.Visible = True
            Lb_Exam_RRGG.Visible = True
            Chk_RRGG.Visible = True
        Else
            Pic_Hoja_Chk_RRGG.Visible = False
            Lb_Exam_RRGG.Visible = False
            Chk_RRGG.Visible = False
        End If

        'CANTIDAD de PREGUNTAS - TECNICA-ESPECIALIDAD
        If CANTpregEXAMEN_TECNICA_ESPECIALIDAD > 0 Then
            Pic_Hoja_Chk_Especialidad.Visible = True
            Lb_Exam_Especialidad.Visible = True
            Chk_Tecnica.Visible = True
        Else
            Pic_Hoja_Chk_Especialidad.Visible = False
            Lb_Exam_Especialidad.Visible = False
            Chk_Tecnica.Visible = False
        End If


    End Sub

    'FUNCIONES
    ''' <summary>
    ''' Devuelve la conexión correcta según la asignatura elegida.
    ''' </summary>
    Private Function ObtenerConexionPorAsignatura() As OleDbConnection
        ' TÉCNICA and ESPECIALIDAD questions live in the ES database, and INGLÉS and RRGG in the
        ' IR database. Any other value, including an empty string, throws ArgumentException, which
        ' stops whichever preparation step called this.
        Select Case ASIGNATURA_eligida
            Case "TÉCNICA", "ESPECIALIDAD"
                Return Data_con     ' Conexión a DATOS_BD_ES
            Case "INGLÉS", "RRGG"
                Return Data_conIR   ' Conexión a DATOS_BD_IR
            Case Else
                Throw New ArgumentException($"Asignatura no soportada: {ASIGNATURA_eligida}", NameOf(ASIGNATURA_eligida))
        End Select
    End Function

    ''' <summary>
    ''' An unchecked box means the exam has not been taken. In that case the subject and question
    ''' count are set before PreparaExamen, since every later step reads them. A checked box instead
    ''' offers to open the saved report.
    ''' </summary>
    Private Sub Lb_Exam_Ingles_Click(sender As Object, e As EventArgs) Handles Lb_Exam_Ingles.Click
        If Not Chk_Ingles.Checked Then
            'asigna a la variable ASIGNATURA_eligida
            ASIGNATURA_eligida = EXAMEN_1
            'asigna a la variable CANTpregEXAMEN
            CANTpregEXAMEN = CANTpregEXAMEN_INGLES
            ' PreparaExamen catches its own errors and says whether zExam was filled.
            If Not PreparaExamen() Then Exit Sub
            'mostrar formulario
            Frm_Simular3_Examen.Show()
            'borra el formulario activo
            Me.Hide()
        Else
            If MsgBox("El examen está finalizado, ¿Desea revisar los resultados?", vbYesNo, "") = vbYes Then
                ' Process.Start opens the report path with whatever application the system
                ' associates with it.
                Process.Start(REPORTE_EXAM_INGLES)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Underlining on hover makes the label act like a link. MouseLeave restores the regular style.
    ''' </summary>
    Private Sub Lb_Exam_Ingles_MouseEnter(sender As Object, e As EventArgs) Handles Lb_Exam_Ingles.MouseEnter
        Lb_Exam_Ingles.Font = New Font(Lb_Exam_Ingles.Font, FontStyle.Underline)
    End Sub

    Private Sub Lb_Exam_Ingles_MouseLeave(sender As Object, e As EventArgs) Handles Lb_Exam_Ingles.MouseLeave
        Lb_Exam_Ingles.Font = New Font(Lb_Exam_Ingles.Font, FontStyle.Regular)
    End Sub

    ''' <summary>
    ''' Same flow as the English link, but for the technical/specialty subject (EXAMEN_3) and its
    ''' question count.
    ''' </summary>
    Private Sub Lb_Exam_Especialidad_Click(sender As Object, e As EventArgs) Handles Lb_Exam_Especialidad.Click
        If Not Chk_Tecnica.Checked Then
            'asigna a la variable ASIGNATURA_eligida
            ASIGNATURA_eligida = EXAMEN_3
            'asigna a la variable CANTpregEXAMEN
            CANTpregEXAMEN = CANTpregEXAMEN_TECNICA_ESPECIALIDAD
            If Not PreparaExamen() Then Exit Sub
            'mostrar formulario
            Frm_Simular3_Examen.Show()
            'borra el formulario activo
            Me.Hide()
        Else
            If MsgBox("El examen está finalizado, ¿Desea revisar los resultados?", vbYesNo, "") = vbYes Then
                Process.Start(REPORTE_EXAM_TECNICA_ESPECIALIDAD)
            End If
        End If
    End Sub

    Private Sub Lb_Exam_Especialidad_MouseEnter(sender As Object, e As EventArgs) Handles Lb_Exam_Especialidad.MouseEnter
        Lb_Exam_Especialidad.Font = New Font(Lb_Exam_Especialidad.Font, FontStyle.Underline)
    End Sub

    Private Sub Lb_Exam_Especialidad_MouseLeave(sender As Object, e As EventArgs) Handles Lb_Exam_Especialidad.MouseLeave
        Lb_Exam_Especialidad.Font = New Font(Lb_Exam_Especialidad.Font, FontStyle.Regular)
    End Sub

    ''' <summary>
    ''' Same flow as the English link, but for the RRGG subject (EXAMEN_2) and its question count.
    ''' </summary>
    Private Sub Lb_Exam_RRGG_Click(sender As Object, e As EventArgs) Handles Lb_Exam_RRGG.Click
        If Not Chk_RRGG.Checked Then
            'asigna a la variable ASIGNATURA_eligida
            ASIGNATURA_eligida = EXAMEN_2
            'asigna a la variable CANTpregEXAMEN
            CANTpregEXAMEN = CANTpregEXAMEN_RRGG
            If Not PreparaExamen() Then Exit Sub
            'mostrar formulario
            Frm_Simular3_Examen.Show()
            'borra el formulario activo
            Me.Hide()
        Else
            If MsgBox("El examen está finalizado, ¿Desea revisar los resultados?", vbYesNo, "") = vbYes Then
                Process.Start(REPORTE_EXAM_RRGG) ' Abre el archivo con la aplicación predeterminada
            End If
        End If
    End Sub

    Private Sub Lb_Exam_RRGG_MouseEnter(sender As Object, e As EventArgs) Handles Lb_Exam_RRGG.MouseEnter
        Lb_Exam_RRGG.Font = New Font(Lb_Exam_RRGG.Font, FontStyle.Underline)
    End Sub

    Private Sub Lb_Exam_RRGG_MouseLeave(sender As Object, e As EventArgs) Handles Lb_Exam_RRGG.MouseLeave
        Lb_Exam_RRGG.Font = New Font(Lb_Exam_RRGG.Font, FontStyle.Regular)
    End Sub

    ''' <summary>
    ''' Returns True only when all three steps finish. Any exception shows a message and returns
    ''' False, so the caller does not open the exam form over a partly built zExam. The Finally
    ''' block hides the progress label on either outcome.
    ''' </summary>
    Private Function PreparaExamen() As Boolean
        Try
            Lb_Msj_CreandoExamen.Visible = True
            Lb_Msj_CreandoExamen.Text = "Preparando examen..."
            ' DoEvents lets the form repaint the progress text before the long database work
            ' blocks the UI thread.
            Application.DoEvents()

            ' --- Limpiar tabla zExam
            Lb_Msj_CreandoExamen.Text = "Limpiando el examen anterior ......"
            ' Closes the shared IR connection so this form holds no open connection on the
            ' database while zExam is deleted and altered.
            If Data_conIR.State = ConnectionState.Open Then
                Data_conIR.Close()
            End If
            LimpiarTablaZExam()

            ' --- LLena el string de preguntas al azar
            Lb_Msj_CreandoExamen.Text = "Eligiendo preguntas al azar ......"
            ' Must run after the cleanup and before CreaBcoExamen, which reads the Ids this step
            ' stores.
            LLenaStrPregExam()

            ' --- Crea el examen
            CreaBcoExamen()
            Return True

        Catch ex As Exception
            MsgBox($"No se pudo preparar el examen: {ex.Message}", MsgBoxStyle.Critical)
            Return False
        Finally
            Lb_Msj_CreandoExamen.Visible = False
        End Try
    End Function

    ''' <summary>
    ''' Loads at most CANTpregEXAMEN random Ids into LISTA_IDS_PREGUNTAS and sets TOTALPreg to how
    ''' many were found. The table name comes from ASIGNATURA_eligida. When TPREG_elegida is "3", no
    ''' Id_Tpreg filter is added.
    ''' </summary>
    Private Sub LLenaStrPregExam()
        ' Construir SQL dinámico
        Dim sqlQuery As String = $"SELECT TOP {CANTpregEXAMEN} Id FROM Bco_{ASIGNATURA_eligida} "

        ' The parameter is added below under the same condition, so the "?" placeholder and its
        ' value always appear together.
        If TPREG_elegida <> "3" Then
            sqlQuery &= "WHERE Id_Tpreg = ? "
        End If

        ' In Access SQL, RND with a negative argument reseeds from that argument. Mixing TIMER
        ' with Id gives each row its own value that changes on every run, so TOP takes a different
        ' random set each time.
        sqlQuery &= "ORDER BY RND(-TIMER()*Id)" ' Orden aleatorio

        ' Seleccionar conexión
        Dim conexion As OleDbConnection = ObtenerConexionPorAsignatura()

        ' Ejecutar consulta con manejo seguro de conexiones
        Using newConexion As New OleDbConnection(conexion.ConnectionString)
            ' A fresh connection built from the chosen connection string is opened and disposed
            ' here, leaving the form's shared connections untouched.
            newConexion.Open()

            Using dt As New DataTable()
                Using sqlDataAdapter As New OleDbDataAdapter(sqlQuery, newConexion)
                    If TPREG_elegida <> "3" Then
                        ' CInt throws if TPREG_elegida is not numeric. The exception reaches
                        ' PreparaExamen's Catch, or the written-exam handler's Catch.
                        sqlDataAdapter.SelectCommand.Parameters.AddWithValue("@tpreg", CInt(TPREG_elegida))
                    End If
                    sqlDataAdapter.Fill(dt)
                End Using

                ' Procesar resultados
                LISTA_IDS_PREGUNTAS.Clear()
                ' The list is cleared just above, so it holds only this run's Ids, in the random
                ' order the query returned.
                For Each row As DataRow In dt.Rows
                    LISTA_IDS_PREGUNTAS.Add(row("Id").ToString())
                Next

                ' Actualizar variables globales
                TOTALPreg = LISTA_IDS_PREGUNTAS.Count
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' For each Id, reads the bank row, shuffles its five alternatives, remaps the correct-answer
    ''' letter to its new position, and inserts the result into zExam. Rows go in the order of
    ''' LISTA_IDS_PREGUNTAS.
    ''' </summary>
    Private Sub CreaBcoExamen()
        ' ABRIR CONEXIONES
        Dim cnReadBco As New OleDbConnection(ObtenerConexionPorAsignatura.ConnectionString)
        Dim cnWrite_ZExam As New OleDbConnection(Data_conIR.ConnectionString)
        Using cnReadBco
            Using cnWrite_ZExam
                cnReadBco.Open()
                cnWrite_ZExam.Open()
                Try
                    ' LISTA_IDS_PREGUNTAS holds at most CANTpregEXAMEN Ids (SELECT TOP). A bank
                    ' with fewer questions gives a shorter exam.
                    For J As Integer = 1 To LISTA_IDS_PREGUNTAS.Count
                        ' --- Genera el vector de numeros aleatorios para cambiar el orden de las alternativas
                        GenAlterRand(5)
                        ' --- Actualiza el ID de la pregunta en ID_PREG_Act_TABLA
                        ID_PREG_Act_TABLA = CInt(LISTA_IDS_PREGUNTAS(J - 1))
                        ' --- Lee y actualiza las variables de Pregunta y Alternativas
                        Dim CmdReadPreg As New OleDbCommand($"SELECT * FROM Bco_{ASIGNATURA_eligida} " &
                                                             "WHERE Id = ?", cnReadBco)
                        Using CmdReadPreg
                            CmdReadPreg.Parameters.AddWithValue("@id", ID_PREG_Act_TABLA)
                            ' The row is read by position: column 0 is the Id, column 3 the
                            ' question text, columns 4 to 8 the alternatives, column 9 the correct
                            ' letter and column 11 the observation.
                            Using dr As OleDb.OleDbDataReader = CmdReadPreg.ExecuteReader
                                If dr.HasRows Then
                                    dr.Read()
                                    ' If no row matches the Id, these fields keep the previous
                                    ' question's values, because they are only overwritten inside
                                    ' this branch.
                                    IdPreg = CInt(dr(0).ToString)
                                    preg = dr(3).ToString

                                    ' LISTAopcionesALEATORIA, filled by GenAlterRand(5), says
                                    ' which original alternative goes to each new slot. For
                                    ' example, if entry 0 is 3, slot A takes column 6, which is
                                    ' the original alternative C.
                                    opcA = dr(LISTAopcionesALEATORIA(0) + 3).ToString
                                    opcB = dr(LISTAopcionesALEATORIA(1) + 3).ToString
                                    opcC = dr(LISTAopcionesALEATORIA(2) + 3).ToString
                                    opcD = dr(LISTAopcionesALEATORIA(3) + 3).ToString
                                    opcE = dr(LISTAopcionesALEATORIA(4) + 3).ToString

                                    respuesta = dr(9).ToString
                                    ' Finds the new slot that received the original correct
                                    ' alternative. With entry 0 = 3, Chr(67) is "C", so a stored
                                    ' answer of "C" becomes Chr(65) = "A".
                                    For k = 0 To 4
                                        If respuesta = Chr(LISTAopcionesALEATORIA(k) + 64).ToString Then
                                            ' If no slot matches, for example because the stored
                                            ' answer is not a letter from A to E, respuesta keeps
                                            ' its original value.
                                            respuesta = Chr(k + 65).ToString
                                            Exit For
                                        End If
                                    Next

                                    resp = respuesta
                                    marc = "0"
                                    punt = "0"
                                    obs = dr(11).ToString

                                End If
                            End Using
                        End Using
                        ' --- Escribe los datos de la nueva pregunta en cnWrite_ZExam
                        Dim sql As String = "INSERT INTO zExam" &
                                " (Id_BookReg, Pregunta, AlternativaA, AlternativaB, AlternativaC, AlternativaD, AlternativaE, Respuesta, RespuestaUsuario, Marca, Puntaje, OBS)" &
                                " VALUES (" & IdPreg & ",'" & SQLText(preg) & "','" & SQLText(opcA) & "','" & SQLText(opcB) & "','" & SQLText(opcC) & "','" & SQLText(opcD) & "','" & SQLText(opcE) & "','" & SQLText(resp) & "','" & SQLText(respUsu) & "','" & SQLText(marc) & "','" & SQLText(punt) & "','" & SQLText(obs) & "')"
                        ' The text values pass through SQLText to double their quotes, and IdPreg
                        ' is concatenated as a number.
                        Using cmdWrite As New OleDbCommand(sql, cnWrite_ZExam)
                            cmdWrite.ExecuteNonQuery()
                        End Using
                        '--- Actualiza CANTIDAD de PREGUNTAS
                        Lb_Msj_CreandoExamen.Text = "Creando el examen....... pregunta: " & J.ToString
                        ' Updates the progress label with the question number and repaints it,
                        ' once per inserted question.
                        Application.DoEvents()

                    Next ' Siguiente pregunta
                Catch ex As Exception
                    ' The message is shown here and the exception is then rethrown, so the
                    ' caller's Catch also runs and reports its own message.
                    MsgBox($"Error en CreaBcoExamen: {ex.Message}", MsgBoxStyle.Critical)
                    Throw
                End Try
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the text stays inside its quoted SQL literal. For example,
    ''' O'Brien becomes O''Brien.
    ''' </summary>
    Private Function SQLText(texto As String) As String
        Return texto.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Empties zExam and resets its Id seed. This must run before CreaBcoExamen, whose new rows
    ''' would otherwise be added to the old ones.
    ''' </summary>
    Private Sub LimpiarTablaZExam()
        Using cnCleanZExam As New OleDbConnection(Data_conIR.ConnectionString)
            cnCleanZExam.Open()

            ' Elimina registros en zExam
            Using cmdDelete As New OleDbCommand("DELETE FROM zExam", cnCleanZExam)
                cmdDelete.ExecuteNonQuery()
            End Using

            ' Resetea el contador del campo Id (si Id es AutoNumber)
            Using cmdReset As New OleDbCommand("ALTER TABLE zExam ALTER COLUMN Id COUNTER(1,1)", cnCleanZExam)
                ' COUNTER(1,1) restarts the AutoNumber at 1. The export sorts by Id, so questions
                ' come out numbered in the order they were inserted.
                cmdReset.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Runs each time the menu regains focus, for example when it is shown again after an exam. For
    ''' each checked exam, it copies that exam's grade to its summary label.
    ''' </summary>
    Private Sub Frm_Simular2_Menu_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        If Chk_Ingles.Checked = True Then
            Lb_20_NotaIngles.Text = Lb_Nota_Examen_Ingles.Text
            Lb_20_NotaIngles.Visible = True
            Lb_ing.Visible = True
        End If

        If Chk_RRGG.Checked = True Then
            Lb_20_NotaRRgg.Text = Lb_Nota_Examen_RRGG.Text
            Lb_20_NotaRRgg.Visible = True
            Lb_rr.Visible = True
        End If

        If Chk_Tecnica.Checked = True Then
            Lb_20_NotaTecnica.Text = Lb_Nota_Examen_Tecnica.Text
            Lb_20_NotaTecnica.Visible = True
            Lb_tec.Visible = True
        End If

        ' Ocultar checkboxes y crear nota final
        If Chk_Ingles.Checked = True And Chk_Tecnica.Checked = True Then
            ' For grades T1 and TC, English and technical are enough to produce the final grade.
            ' The RRGG summary is not hidden in that case.
            If DBGRADO = "T1" Or DBGRADO = "TC" Then
                GeneraBoletaNotaFinal()
                Pnl_NotaFinal.Visible = True
                Lb_20_NotaIngles.Visible = False
                Lb_ing.Visible = False
                Lb_20_NotaTecnica.Visible = False
                Lb_tec.Visible = False
            End If
        End If

        ' For any grade, all three checked exams produce the final grade and hide the three
        ' separate summaries.
        If Chk_Ingles.Checked = True And Chk_RRGG.Checked = True And Chk_Tecnica.Checked = True Then
            GeneraBoletaNotaFinal()
            Pnl_NotaFinal.Visible = True
            Lb_20_NotaIngles.Visible = False
            Lb_ing.Visible = False
            Lb_20_NotaTecnica.Visible = False
            Lb_tec.Visible = False
            Lb_20_NotaRRgg.Visible = False
            Lb_rr.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Applies each subject's coefficient to its exam grade, adds the weighted values, and divides
    ''' the sum by 10.
    ''' </summary>
    Private Sub GeneraBoletaNotaFinal()
        'Llena los valores de los LABEL 
        Lb_Coeficiente_Ingles.Text = COEFICIENTE_INGLES.ToString("N2")
        Lb_Coeficiente_RRGG.Text = COEFICIENTE_RRGG.ToString("N2")
        Lb_Coeficiente_Tecnica.Text = COEFICIENTE_TECNICA_ESPECIALIDAD.ToString("N2")
        ' All three grade labels are converted to numbers for every DBGRADO, so each label's text
        ' must parse as a number in the current culture.
        Lb_Calificacion_Ingles.Text = (Convert.ToDouble(Lb_Nota_Examen_Ingles.Text) * COEFICIENTE_INGLES).ToString("N2")
        Lb_Calificacion_RRGG.Text = (Convert.ToDouble(Lb_Nota_Examen_RRGG.Text) * COEFICIENTE_RRGG).ToString("N2")
        Lb_Calificacion_Tecnica.Text = (Convert.ToDouble(Lb_Nota_Examen_Tecnica.Text) * COEFICIENTE_TECNICA_ESPECIALIDAD).ToString("N2")

        ' cálculo de la suma de las notas
        Dim notaAcumulada As Double
        ' T1 and TC add only English and technical. For example, 16 × 3 = 48.00 plus 14 × 7 =
        ' 98.00 gives 146, so the final grade is 14.60.
        If DBGRADO = "T1" Or DBGRADO = "TC" Then
            notaAcumulada = Convert.ToDouble(Lb_Calificacion_Ingles.Text) +
                            Convert.ToDouble(Lb_Calificacion_Tecnica.Text)

        Else
            notaAcumulada = Convert.ToDouble(Lb_Calificacion_Ingles.Text) +
                Convert.ToDouble(Lb_Calificacion_Tecnica.Text) +
                            Convert.ToDouble(Lb_Calificacion_RRGG.Text)

        End If

        ' The sum is converted back from labels already rounded by "N2", so the final grade is
        ' based on the two-decimal values shown.
        Lb_NOTA_Final.Text = (notaAcumulada / 10).ToString("N2")

    End Sub

    ''' <summary>
    ''' Confirming shows the combo box with the three subjects. Picking one then runs the
    ''' written-exam generator.
    ''' </summary>
    Private Sub Pic_Menu_menu_Click(sender As Object, e As EventArgs) Handles Pic_Menu_menu.Click
        If MsgBox("¿Desea crear un Examen escrito para imprimirlo?", vbYesNo, "") = vbYes Then
            'Mostrar el ComboBox y el Label 
            Cmb_ExamEscrito.Items.Clear()
            Cmb_ExamEscrito.Visible = True
            Lb_ExamenEscrito.Visible = True

            ' Llenar el ComboBox con las asignaturas
            Cmb_ExamEscrito.Items.Add(EXAMEN_1)
            Cmb_ExamEscrito.Items.Add(EXAMEN_2)
            Cmb_ExamEscrito.Items.Add(EXAMEN_3)

            Cmb_ExamEscrito.Text = "---Elige la Asignatura--- "
        End If
    End Sub

    ''' <summary>
    ''' Builds a written exam for the chosen subject. It sets the question count, runs the same
    ''' clear/select/create steps as PreparaExamen, exports zExam as text, and then asks how to open
    ''' the file.
    ''' </summary>
    Private Sub Cmb_ExamEscrito_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_ExamEscrito.SelectedIndexChanged
        'asigna a la variable ASIGNATURA_eligida
        If Cmb_ExamEscrito.SelectedItem Is Nothing Then
            ' A cleared selection blanks the subject and stops, so nothing is generated.
            ASIGNATURA_eligida = String.Empty
            Return
        Else
            ASIGNATURA_eligida = CStr(Cmb_ExamEscrito.SelectedItem)
        End If

        ' A subject matching none of the three names leaves CANTpregEXAMEN at its previous value.
        Select Case ASIGNATURA_eligida
            Case EXAMEN_1
                CANTpregEXAMEN = CANTpregEXAMEN_INGLES
            Case EXAMEN_2
                CANTpregEXAMEN = CANTpregEXAMEN_RRGG
            Case EXAMEN_3
                CANTpregEXAMEN = CANTpregEXAMEN_TECNICA_ESPECIALIDAD
        End Select

        Try
            Lb_Msj_CreandoExamen.Visible = True
            Lb_Msj_CreandoExamen.Text = "Generando examen escrito......."
            Application.DoEvents()

            ' Liberar conexión antes de operaciones DB
            If Data_conIR.State = ConnectionState.Open Then
                ' Same release of the shared IR connection as in PreparaExamen, before zExam is
                ' cleared.
                Data_conIR.Close()
            End If

            ' Pasos de preparación del examen
            LimpiarTablaZExam()
            LLenaStrPregExam()
            Lb_Msj_CreandoExamen.Text = "Creando el Examen......."
            Application.DoEvents()
            CreaBcoExamen()

            ' Exportar a Word/texto y abrir aplicación predeterminada
            Lb_Msj_CreandoExamen.Text = "Exportando a Word......."

            ' Generar nombre de archivo común para todas las opciones
            Dim nombreArchivo As String = $"Examen escrito - Bco_{ASIGNATURA_eligida}_{Date.Now:yyyyMMdd_HHmm}.txt"
            ' The timestamp down to the minute keeps names distinct between runs. A second export
            ' within the same minute overwrites the earlier file.
            Dim rutaCompleta As String = System.IO.Path.Combine(CARPETA_REPORTE, nombreArchivo)

            ' Preparar contenido (incluyendo respuestas al final)
            ExportarExamenConRespuestas(rutaCompleta)

            ' Finalizar
            Cmb_ExamEscrito.Visible = False
            Lb_Msj_CreandoExamen.Visible = False
            Lb_ExamenEscrito.Visible = False

            ' Mostrar diálogo con 3 opciones
            Dim mensaje As String = "✅ Examen creado exitosamente:" & vbCrLf & vbCrLf &
                                    $"📄 {nombreArchivo}" & vbCrLf & vbCrLf &
                                    "¿Qué desea hacer?" & vbCrLf & vbCrLf &
                                    "📌 Haga clic en:" & vbCrLf &
                                    "   SÍ → Abrir con Word" & vbCrLf &
                                    "   NO → Elegir otro programa" & vbCrLf &
                                    "   CANCELAR → Solo guardar el archivo"

            ' Yes opens the file with its default application, No lets the user choose an
            ' executable, and Cancel only reports where the file was saved.
            Select Case MessageBox.Show(mensaje,
                      "Examen creado",
                      MessageBoxButtons.YesNoCancel,
                      MessageBoxIcon.Question,
                      MessageBoxDefaultButton.Button1)

                Case DialogResult.Yes
                    ' Opción 1: Abrir con Word (o predeterminado)
                    Process.Start(rutaCompleta)

                Case DialogResult.No
                    ' Opción 2: Mostrar diálogo para elegir programa
                    Dim selectorPrograma As New OpenFileDialog()
                    selectorPrograma.Filter = "Programas ejecutables (*.exe)|*.exe|Todos los archivos (*.*)|*.*"
                    selectorPrograma.Title = "Seleccione el programa para abrir el examen"
                    selectorPrograma.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)

                    If selectorPrograma.ShowDialog() = DialogResult.OK Then
                        Dim programaSeleccionado As String = selectorPrograma.FileName
                        ' The path is wrapped in quotes so a path containing spaces reaches the
                        ' chosen program as a single argument.
                        Process.Start(programaSeleccionado, """" & rutaCompleta & """")
                    End If

                Case DialogResult.Cancel
                    ' Opción 3: Solo guardar (mostrar ruta)
                    MsgBox("El examen se guardó en:" & vbCrLf & rutaCompleta,
                   vbInformation,
                   "Archivo guardado")
            End Select

        Catch ex As Exception
            MsgBox($"Error al crear examen: {ex.Message}", MsgBoxStyle.Critical, "Error")
        Finally
            Lb_Msj_CreandoExamen.Visible = False
        End Try
    End Sub

    ''' <summary>
    ''' Writes one block per zExam row, in Id order, numbered from 1. It collects each correct
    ''' letter as it goes and appends them all as an answer key at the end.
    ''' </summary>
    Private Sub ExportarExamenConRespuestas(rutaArchivo As String)

        Dim contenido As New System.Text.StringBuilder()
        Dim respuestasCorrectas As New List(Of String)()

        ' Encabezado del examen
        contenido.AppendLine("EXAMEN ESCRITO - " & ASIGNATURA_eligida.ToUpper())
        ' The header uses the current time, so the date in the file matches the time of export.
        contenido.AppendLine("Fecha: " & DateTime.Now.ToString("dd/MM/yyyy HH:mm"))
        contenido.AppendLine(New String("_"c, 70))
        contenido.AppendLine()

        ' Generar contenido del examen y recopilar respuestas
        Dim sqlQuery As String
        Dim contadorPregunta As Integer
        ' Reads zExam through the IR database, which is where CreaBcoExamen wrote it.
        Using newConexion As New OleDbConnection(Data_conIR.ConnectionString)
            newConexion.Open()

            ' Consulta para obtener todas las preguntas
            sqlQuery = "SELECT Id_BookReg, Pregunta, AlternativaA, AlternativaB, AlternativaC, AlternativaD, AlternativaE, Respuesta " &
                      "FROM zExam ORDER BY Id"

            Using cmd As New OleDbCommand(sqlQuery, newConexion)
                Using dr As OleDbDataReader = cmd.ExecuteReader()
                    ' The counter numbers the printed questions and the answer-key entries the
                    ' same way, so entry N in the key belongs to question N.
                    contadorPregunta = 1 ' Reiniciar contador

                    While dr.Read()
                        ' Contenido de la pregunta
                        contenido.AppendLine($"PREGUNTA {contadorPregunta}:")
                        contenido.AppendLine(dr("Pregunta").ToString())
                        contenido.AppendLine()

                        ' Alternativas
                        contenido.AppendLine("  A. " & dr("AlternativaA").ToString())
                        contenido.AppendLine("  B. " & dr("AlternativaB").ToString())
                        contenido.AppendLine("  C. " & dr("AlternativaC").ToString())
                        contenido.AppendLine("  D. " & dr("AlternativaD").ToString())
                        contenido.AppendLine("  E. " & dr("AlternativaE").ToString())
                        contenido.AppendLine()
                        contenido.AppendLine(New String("_"c, 70))
                        contenido.AppendLine()

                        ' Guardar respuesta para la hoja de respuestas
                        respuestasCorrectas.Add($"Pregunta {contadorPregunta}: {dr("Respuesta").ToString()}")
                        ' Advances the number only after the block and its key entry are both
                        ' written.
                        contadorPregunta += 1
                    End While
                End Using
            End Using
        End Using
        ' Agregar hoja de respuestas al final
        contenido.AppendLine()
        ' The answer key follows every question, so it stays separate from what students are
        ' shown.
        contenido.AppendLine(New String("="c, 65))
        contenido.AppendLine("HOJA DE RESPUESTAS CORRECTAS - USO DOCENTE (NO MOSTRAR A ESTUDIANTES)")
        contenido.AppendLine(New String("="c, 65))
        contenido.AppendLine()

        ' Agregar todas las respuestas correctas
        For Each respuesta In respuestasCorrectas
            contenido.AppendLine(respuesta)
        Next

        ' Guardar archivo
        System.IO.File.WriteAllText(rutaArchivo, contenido.ToString(), System.Text.Encoding.Default)
    End Sub

    ''' <summary>
    ''' After confirmation, the menu is disposed, not hidden, before the main form is shown.
    ''' </summary>
    Private Sub Btn_Volver_Click(sender As Object, e As EventArgs) Handles Btn_Volver.Click
        'MSJ CONTINUAR
        If MsgBox("¿Desea terminar la Simulación ahora?", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
            Me.Dispose()
            F2_Main.Show()
        End If
    End Sub
End Class
