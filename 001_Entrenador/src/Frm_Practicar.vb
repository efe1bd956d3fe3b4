' Runs a multiple-choice practice session against Access question banks through OleDb. The subject
' and topic combos build a randomly ordered list of question Ids; each Id is then loaded and
' rendered as HTML in WebBrowser1 with its five alternatives reordered, and the user answers by
' clicking a radio button in the page. A click goes from WebBrowser1_MouseUp to PreteclaCual. That
' method compares the clicked letter with respuesta and logs wrong attempts into an HTML error
' report kept in RTextBoxReporte. On the right answer it shows Msj_Correcto, may write a new Nivel
' back to the bank, and calls Siguiente to advance NUMAct. State is shared through module-level
' values such as ASIGNATURA_eligida, TEMA_elegido, TPREG_elegida, LISTA_IDS_PREGUNTAS, NUMAct,
' TOTALPreg and NIVELPREG, so a subject must be chosen before any question query runs; both
' connections are opened in Load and closed only when the user confirms closing the form.
Imports System.Data.OleDb
Imports System.Text

Public Class Frm_Practicar
    ''' <summary>
    ''' Connection to the DATOS_BD_ES database, which serves the ESPECIALIDAD and TÉCNICA banks; it
    ''' is opened in Load, kept open for the life of the form and closed in CerrarConexiones.
    ''' </summary>
    Dim Data_con As New OleDb.OleDbConnection(CONSTRING + DATOS_BD_ES + JETOLE + PwdKey)
    ''' <summary>
    ''' Connection to the DATOS_BD_IR database, which serves the INGLÉS and RRGG banks; it is opened
    ''' and closed together with Data_con.
    ''' </summary>
    Dim Data_conIR As New OleDb.OleDbConnection(CONSTRING + DATOS_BD_IR + JETOLE + PwdKey)
    ''' <summary>
    ''' Shared command object; CargarPreguntasPracticar and Get_Ref_From_CodTitulo each replace it
    ''' with a new command before running it.
    ''' </summary>
    Dim Data_com As New OleDb.OleDbCommand()
    ''' <summary>
    ''' Wrong clicks on the current question. Any value above 0 when the right answer is finally
    ''' clicked makes Siguiente count the question as incorrect; Siguiente and ContadoresaCero set
    ''' it back to 0.
    ''' </summary>
    Dim intentos As Integer = 0
    ''' <summary>
    ''' Per-test tallies of questions answered right on the first try and of questions that needed
    ''' more than one try; only Siguiente increments them.
    ''' </summary>
    Dim correctas As Integer = 0
    Dim incorrectas As Integer = 0
    ''' <summary>
    ''' Letter (A to E) of the correct alternative in the order shown on screen.
    ''' CargarPreguntasPracticar remaps it from the stored letter after the alternatives are
    ''' reordered.
    ''' </summary>
    Dim respuesta As String
    ''' <summary>
    ''' True only when Siguiente reaches the last question; an early exit through Btn_SalirTest sets
    ''' it False, and TerminarTest uses it to decide whether Pic_BienHecho is shown.
    ''' </summary>
    Dim TestCompleto As Boolean = False
    ''' <summary>
    ''' Stays False while Load fills Cmbo_Asignatura, so the index changes raised during that fill
    ''' do not run LLenaCmboxTema.
    ''' </summary>
    Dim AsignaturaLLena As Boolean = False
    ''' <summary>
    ''' Total time for the whole test. Pausing only stops it, so time accumulates across pauses
    ''' until TerminarTest calls Reset.
    ''' </summary>
    Dim StopWatch As New Stopwatch
    Public PaginaCabeza As String
    ''' <summary>
    ''' Head and open body used to start each error report; the body is closed only in TerminarTest
    ''' or, for viewing, in Chk_Incorrectas_CheckedChanged.
    ''' </summary>
    Public PagCab_StylePregAlter As String

    ''' <summary>
    ''' Builder for the full page of the current question. LimpiaPagina clears and reuses the same
    ''' builder, so calling it discards any page under construction.
    ''' </summary>
    Public strBuilder As New System.Text.StringBuilder
    ''' <summary>
    ''' Body of the current question alone. It is kept after display so that PreteclaCual can copy
    ''' it into the error report on the first wrong attempt.
    ''' </summary>
    Public strBodyPrg As New System.Text.StringBuilder
    ''' <summary>
    ''' Reference or translation HTML for the current question, handed to Msj_Correcto through
    ''' RTextBoxRef_Traduccion.
    ''' </summary>
    Public strB_RTrad As New System.Text.StringBuilder
    ''' <summary>
    ''' SQL fragment appended by ContarPersonal; it is empty for type "3", so those counts cover
    ''' every question type.
    ''' </summary>
    Private FILTRO_Tpreg As String = ""

    ''' <summary>
    ''' Load order matters: the connections must be open before ContarTodoPracticar runs, and
    ''' AsignaturaLLena is set only after the subject combo has been filled.
    ''' </summary>
    Private Sub Frm_Practicar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        CargaStrPagina()
        Gpo_BcosPP.Location = New Point(3, 0)
        Gpo_CmbPreguntas.Location = New Point(175, 0)

        WB_Reporte.Location = New Point(4, 122)
        WB_Reporte.Size = New Size(1171, 548)

        ' Filling the combo can raise SelectedIndexChanged; AsignaturaLLena is still False at this
        ' point, so that handler does nothing.
        CargaAsignaturaxGrado(Cmbo_Asignatura)
        AsignaturaLLena = True
        ContadoresaCero()
        WebBrowser1.IsWebBrowserContextMenuEnabled = False
        WB_Reporte.IsWebBrowserContextMenuEnabled = False

        ' Both connections are opened once here. LLenaStrPreguntasPracticar reopens the one it
        ' needs if that connection is found closed.
        Data_conIR.Open()
        Data_con.Open()

        ' Configurar el texto según el BCO elegido del Form anterior
        Select Case TPREG_elegida
            ' Types "1" and "2" restrict the labels and FILTRO_Tpreg to one bank, while "3" sums
            ' both banks. For example, 120 and 80 INGLÉS questions show 200 in Lb_Pr_Ingles. Any
            ' other value leaves the filter empty and these labels unchanged.
            Case "1"
                Me.Text = "Practicando Banco Altazo               Desarrollador: Mario Torres Vega    900-555-000"
                FILTRO_Tpreg = " AND [Id_Tpreg] = 1"
                Lb_Pr_Ingles.Text = CANT_PREG_BCO_JEDUCE_INGLES.ToString("N0")
                Lb_Pr_RRGG.Text = CANT_PREG_BCO_JEDUCE_RRGG.ToString("N0")
                Lb_Pr_Esp.Text = CANT_PREG_BCO_JEDUCE_ESP.ToString("N0")
                Lb_Total_Principal.Text = (CANT_PREG_BCO_JEDUCE_INGLES + CANT_PREG_BCO_JEDUCE_RRGG + CANT_PREG_BCO_JEDUCE_ESP).ToString("N0")
            Case "2"
                Me.Text = "Practicando Ref Bibliográfica               Desarrollador: Mario Torres Vega    900-555-000"
                FILTRO_Tpreg = " AND [Id_Tpreg] = 2"
                Lb_Pr_Ingles.Text = CANT_PREG_BCO_BIBLIO_INGLES.ToString("N0")
                Lb_Pr_RRGG.Text = CANT_PREG_BCO_BIBLIO_RRGG.ToString("N0")
                Lb_Pr_Esp.Text = CANT_PREG_BCO_BIBLIO_ESP.ToString("N0")
                Lb_Total_Principal.Text = (CANT_PREG_BCO_BIBLIO_INGLES + CANT_PREG_BCO_BIBLIO_RRGG + CANT_PREG_BCO_BIBLIO_ESP).ToString("N0")
            Case "3"
                Me.Text = "Practicando Todo               Desarrollador: Mario Torres Vega    900-555-000"
                FILTRO_Tpreg = ""
                Lb_Pr_Ingles.Text = (CANT_PREG_BCO_JEDUCE_INGLES + CANT_PREG_BCO_BIBLIO_INGLES).ToString("N0")
                Lb_Pr_RRGG.Text = (CANT_PREG_BCO_JEDUCE_RRGG + CANT_PREG_BCO_BIBLIO_RRGG).ToString("N0")
                Lb_Pr_Esp.Text = (CANT_PREG_BCO_JEDUCE_ESP + CANT_PREG_BCO_BIBLIO_ESP).ToString("N0")
                Lb_Total_Principal.Text = (CANT_PREG_BCO_JEDUCE_INGLES + CANT_PREG_BCO_BIBLIO_INGLES + CANT_PREG_BCO_JEDUCE_RRGG + CANT_PREG_BCO_BIBLIO_RRGG + CANT_PREG_BCO_JEDUCE_ESP + CANT_PREG_BCO_BIBLIO_ESP).ToString("N0")
        End Select


        ' Fills the per-subject counts of the personal bank, which depend on the FILTRO_Tpreg
        ' value chosen above.
        ContarTodoPracticar()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Counts the ESPECIALIDAD table on Data_con and the INGLÉS and RRGG tables on Data_conIR, all
    ''' through ContarPersonal with the current type filter, and shows each count plus their sum. It
    ''' is rerun whenever a Nivel change or a bank switch can alter the counts.
    ''' </summary>
    Private Sub ContarTodoPracticar()
        ' Contar registros y mostrar en los controles
        Dim cantEsp As Integer = ContarPersonal(Data_con, "Bco_ESPECIALIDAD", FILTRO_Tpreg)
        Dim cantIng As Integer = ContarPersonal(Data_conIR, "Bco_INGLÉS", FILTRO_Tpreg)
        Dim cantRRGG As Integer = ContarPersonal(Data_conIR, "Bco_RRGG", FILTRO_Tpreg)

        ' Asignar los resultados a los controles
        Lb_P_Esp.Text = cantEsp.ToString("N0")
        Lb_P_Ingles.Text = cantIng.ToString("N0")
        Lb_P_RRGG.Text = cantRRGG.ToString("N0")
        ' Total
        Lb_Total_Personal.Text = (cantEsp + cantIng + cantRRGG).ToString("N0")

    End Sub
    ''' <summary>
    ''' MyBase.OnLoad raises the Load event, so this centring and clamping run before
    ''' Frm_Practicar_Load. The form shrinks only on a working area smaller than 1024×715; for
    ''' example, a working area 700 pixels tall makes the form 700 pixels tall.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        Me.StartPosition = FormStartPosition.CenterScreen

        Dim anchoPantalla As Integer = My.Computer.Screen.WorkingArea.Width
        Dim altoPantalla As Integer = My.Computer.Screen.WorkingArea.Height

        If altoPantalla < 715 Then
            Me.Height = altoPantalla
        End If
        If anchoPantalla < 1024 Then
            Me.Width = anchoPantalla
        End If


        MyBase.OnLoad(e)
    End Sub
    ''' <summary>
    ''' Maps the global subject to its database: TÉCNICA shares Data_con with ESPECIALIDAD. Any
    ''' other value, including an empty one before a subject is picked, throws. The callers catch
    ''' that exception inside their own Try blocks.
    ''' </summary>
    Private Function ObtenerConexionPorAsignatura() As OleDbConnection
        Select Case ASIGNATURA_eligida
            Case "ESPECIALIDAD", "TÉCNICA"
                Return Data_con
            Case "INGLÉS", "RRGG"
                Return Data_conIR
            Case Else
                Throw New ArgumentException($"Asignatura no soportada: {ASIGNATURA_eligida}", NameOf(ASIGNATURA_eligida))
        End Select
    End Function
    ''' <summary>
    ''' Builds an empty styled page used to blank WebBrowser1. Because it shares strBuilder with
    ''' CargarPreguntasPracticar, it must not be called while a question page is being built.
    ''' </summary>
    Private Function LimpiaPagina() As String
        strBuilder.Clear()
        strBuilder.Append("<!DOCTYPE html>")
        strBuilder.Append("        <html lang='es'>")
        strBuilder.Append("        <head>")
        strBuilder.Append("            <meta charset='UTF-8'>")
        strBuilder.Append("            <style>")
        strBuilder.Append("                body {")
        strBuilder.Append("                    font-family: Segoe UI;")
        strBuilder.Append("                    background-color: #e7f3f5;")
        strBuilder.Append("                }")
        strBuilder.Append("            </style>")
        strBuilder.Append("        </head>")
        strBuilder.Append("</html>")
        Return strBuilder.ToString
    End Function

    ''' <summary>
    ''' Sets the two fixed page headers. PagCab_StylePregAlter ends with an open body, and the error
    ''' report appends its entries after it.
    ''' </summary>
    Public Sub CargaStrPagina()
        PaginaCabeza = "<!DOCTYPE html>        <html lang='es'>        <head>            <meta charset='UTF-8'>            <style>                body {                    font-family: Segoe UI;                    background-color: #e7f3f5;                }            </style>        </head></html>"

        PagCab_StylePregAlter = "<!DOCTYPE html>       <html lang='es'>       <head>           <meta charset='UTF-8'>           <style>               body {                   font-family: Segoe UI;                   margin-top: 5px;               }               p.pregunta {                 margin: 0em;                  margin-left: 2em;                  text-indent: -2em;                   color: #20444f;               }               p.alternativas {                  margin: 5px;                  margin-left: 1em;                  text-indent: -1em;                   color: #20444f;               }           </style>       </head><body>"

    End Sub

    Private Sub Cmbo_Asignatura_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmbo_Asignatura.SelectedIndexChanged
        ' Ignores the index changes raised while Load fills the combo; after that, each subject
        ' change reloads the topics and hides the subtopic selector.
        If AsignaturaLLena Then
            LLenaCmboxTema()
            Cmbo_Tema.Text = "--Seleccione un tema--"
            Lb_SubTema.Visible = False
            Cmbo_Subtema.Visible = False
            Cmbo_Subtema.Text = "--Seleccione un subtema--"
            WebBrowser1.DocumentText = LimpiaPagina()
        End If
    End Sub

    ''' <summary>
    ''' Writes the combo text into the global ASIGNATURA_eligida, which every later query and
    ''' connection choice reads. Topics come from the table "1_Asig_" plus the subject, for example
    ''' 1_Asig_RRGG on DATOS_BD_IR. An unrecognised subject fills nothing.
    ''' </summary>
    Private Sub LLenaCmboxTema()
        Try
            ASIGNATURA_eligida = Cmbo_Asignatura.Text

            Select Case ASIGNATURA_eligida
                Case "INGLÉS", "RRGG"
                    LlenaCombo_DataReader(DATOS_BD_IR, "Nombre", "1_Asig_" & ASIGNATURA_eligida, Cmbo_Tema)
                Case "ESPECIALIDAD", "TÉCNICA"
                    LlenaCombo_DataReader(DATOS_BD_ES, "Nombre", "1_Asig_" & ASIGNATURA_eligida, Cmbo_Tema)
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The last topic entry is "Todas" and loads the questions at once with no subtopic. Any other
    ''' entry only prepares the subtopic combo, and loading waits for a subtopic choice.
    ''' </summary>
    Private Sub Cmbo_Tema_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles Cmbo_Tema.SelectionChangeCommitted
        Dim selectedIndex As Integer = Cmbo_Tema.SelectedIndex

        ' Último elemento: "Todas"
        If selectedIndex = Cmbo_Tema.Items.Count - 1 Then
            TEMA_elegido = "Todas"
            Llena_Muestra_Preg_Bco_Practicar(("Bco_" & ASIGNATURA_eligida), TEMA_elegido, "")
            Lb_SubTema.Visible = False
            Cmbo_Subtema.Visible = False
        Else
            ' The item position becomes the Id_Libro used in the queries: the third item (index 2)
            ' gives 3.
            TEMA_elegido = Cmbo_Tema.SelectedIndex + 1
            Select Case ASIGNATURA_eligida
                Case "ESPECIALIDAD", "TÉCNICA"
                    CargarCapitulosSubtema(TPREG_elegida, TEMA_elegido, DATOS_BD_ES, "Cap", "Bco_" & ASIGNATURA_eligida, Cmbo_Subtema)
                Case "INGLÉS", "RRGG"
                    CargarCapitulosSubtema(TPREG_elegida, TEMA_elegido, DATOS_BD_IR, "Cap", "Bco_" & ASIGNATURA_eligida, Cmbo_Subtema)
            End Select
            Lb_SubTema.Visible = True
            Cmbo_Subtema.Visible = True
            Cmbo_Subtema.Text = "--Seleccione un subtema--"
        End If

    End Sub

    Private Sub Cmbo_Subtema_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles Cmbo_Subtema.SelectionChangeCommitted
        ' With no subtopic selected nothing is loaded, and the empty SUBTEMA_elegido is shown
        ' later in Lb_P_Subtema.
        If Cmbo_Subtema.SelectedItem Is Nothing Then
            SUBTEMA_elegido = String.Empty
            Return
        End If
        SUBTEMA_elegido = Cmbo_Subtema.SelectedItem.ToString()
        Llena_Muestra_Preg_Bco_Practicar(("Bco_" & ASIGNATURA_eligida), TEMA_elegido, SUBTEMA_elegido)
    End Sub

    ''' <summary>
    ''' Resets the counters (NUMAct becomes 0), builds the shuffled Id list, and if it holds any Id
    ''' shows the first question. It then switches the screen into test mode and opens a new error
    ''' report.
    ''' </summary>
    Private Sub Llena_Muestra_Preg_Bco_Practicar(asig As String, temas As String, subTema As String)
        ContadoresaCero()
        LLenaStrPreguntasPracticar(asig, temas, subTema)

        ' An empty result, or a failed query (which sets TOTALPreg to 0), leaves the screen in
        ' selection mode and only shows a message.
        If TOTALPreg > 0 Then
            RefreshPregPracticar()

            ContarTodoPracticar()
            Pnl_Inferior.Enabled = True
            Gpo_Opciones.Visible = True
            ' Estadística
            Lb_restantes.Visible = True
            Lb_numActual.Visible = True
            Lb_total_preguntas.Visible = True
            Lb_total_preguntas.Text = TOTALPreg
            ProgressBar1.Visible = True
            ' The bar runs from 0 to TOTALPreg, and CargarPreguntasPracticar sets its value to
            ' NUMAct + 1, so it never exceeds the maximum while NUMAct stays within the list.
            ProgressBar1.Maximum = TOTALPreg
            Gpo_Cronometro.Visible = True
            Gpo_Estadística.Visible = True

            Gpo_CmbPreguntas.Visible = False
            ' Locks the bank radio that is not in use, because switching banks mid-test would
            ' clear the selections through LimpiaCmboSelBcoPrinPer; TerminarTest unlocks it.
            DesactivaRbbanco_Conteo()
            Pic_BienHecho.Visible = False
            Lb_P_Asignatura.Visible = True
            Lb_P_Tema.Visible = True
            Lb_P_Subtema.Visible = True
            Btn_SalirTest.Visible = True
            Btn_Achica.Visible = True
            TimerTrabajando()

            ' Report path built from the table and topic; for example, asig "Bco_INGLÉS" with
            ' topic "3" gives CARPETA_REPORTE\Bco_INGLÉS-3.html. Every new test on the same topic
            ' overwrites that file when TerminarTest writes it.
            ARCHIVO_REPORTE = CARPETA_REPORTE & "\" & (asig & "-" & temas & ".html")
            RTextBoxReporte.Clear()
            ' The report lives as HTML text in RTextBoxReporte until TerminarTest writes it to
            ' disk.
            RTextBoxReporte.AppendText(PagCab_StylePregAlter)
            RTextBoxReporte.AppendText("<h4><u>" & "REPORTE DE RESPUESTAS ERRADAS: " & asig & "</u></h4>")
        Else
            MessageBox.Show("No hay preguntas en este banco ," & vbCr & "puede agregarlas Practicando o en la sección Estudiar", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub ActivaRbBanco_Conteo()
        RB_Personal.Enabled = True
        RB_Principal.Enabled = True
    End Sub

    Private Sub DesactivaRbbanco_Conteo()
        If RB_Principal.Checked Then
            RB_Personal.Enabled = False
        Else
            RB_Principal.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Builds the Id query from four choices. RB_Principal reads the whole bank, otherwise only
    ''' rows with Nivel = 1 are read. Type "3" ignores Id_Tpreg and the subtopic. A subtopic of ""
    ''' or "Todas" filters only by type and book. Any other subtopic adds a Cap parameter.
    ''' </summary>
    Private Sub LLenaStrPreguntasPracticar(asig As String, temas As String, subTema As String)
        Try
            Dim _query As String = ""
            Dim _RangoNivel As Integer = 0
            Dim _usaCap As Boolean = False

            If Me.RB_Principal.Checked = True Then
                Select Case TPREG_elegida
                    Case "3"
                        Select Case temas
                            Case "Todas"
                                _query = "SELECT Id FROM " & asig
                            Case Else
                                _query = "SELECT Id FROM " & asig & " WHERE Id_Libro =" & temas
                        End Select
                    Case Else
                        If subTema = "" Then
                            Select Case temas
                                Case "Todas"
                                    _query = "SELECT Id FROM " & asig & " WHERE Id_Tpreg =" & TPREG_elegida
                                Case Else
                                    _query = "SELECT Id FROM " & asig & " WHERE Id_Tpreg =" & TPREG_elegida & " AND Id_Libro =" & temas
                            End Select
                        Else
                            Select Case subTema
                                Case "Todas"
                                    _query = "SELECT Id FROM " & asig & " WHERE Id_Tpreg =" & TPREG_elegida & " AND Id_Libro =" & temas
                                Case Else
                                    ' For example, type "1", book 4 and a chosen chapter on the
                                    ' RRGG bank give "SELECT Id FROM Bco_RRGG WHERE Id_Tpreg = 1
                                    ' AND Id_Libro = 4 AND Cap = ?", with the chapter text bound
                                    ' to the placeholder.
                                    _query = "SELECT Id FROM " & asig & " WHERE Id_Tpreg = " & TPREG_elegida & " AND Id_Libro = " & temas & " AND Cap = ?"
                                    _usaCap = True
                            End Select
                        End If
                End Select
            Else
                Select Case TPREG_elegida
                    Case "3"
                        Select Case temas
                            Case "Todas"
                                _query = "SELECT Id FROM " & asig & " WHERE Nivel =1"
                            Case Else
                                _query = "Select Id FROM " & asig & " WHERE Id_Libro =" & temas & " AND Nivel =1"
                        End Select
                    Case Else
                        If subTema = "" Then
                            Select Case temas
                                Case "Todas"
                                    _query = "SELECT Id FROM " & asig & " WHERE Id_Tpreg =" & TPREG_elegida & " AND Nivel =1"
                                Case Else
                                    _query = "Select Id FROM " & asig & " WHERE Id_Tpreg =" & TPREG_elegida & " AND Id_Libro =" & temas & " AND Nivel =1"
                            End Select
                        Else
                            Select Case subTema
                                Case "Todas"
                                    _query = "SELECT Id FROM " & asig & " WHERE Id_Tpreg =" & TPREG_elegida & " AND Id_Libro = " & temas & " AND Nivel =1"
                                Case Else
                                    _query = "SELECT Id FROM " & asig & " WHERE Id_Tpreg = " & TPREG_elegida & " AND Id_Libro = " & temas & " AND Nivel =1 AND Cap = ?"
                                    _usaCap = True

                            End Select
                        End If
                End Select
            End If

            ' Random order in Jet SQL: RND with a negative argument reseeds from that argument, so
            ' each row's sort key depends on its Id and on TIMER's seconds since midnight, which
            ' gives a new order on each load.
            _query &= " ORDER BY RND(-TIMER()*Id)"


            Dim activeConnection = ObtenerConexionPorAsignatura()  'Determina la conexión según la asignatura.

            ' The same connection object is reused for all queries, so it is reopened here if it
            ' was found closed.
            If activeConnection.State <> ConnectionState.Open Then
                activeConnection.Open()
            End If

            Using dt = New DataTable()
                Using da = New OleDbDataAdapter(_query, activeConnection)
                    If _usaCap Then
                        ' OleDb binds "?" placeholders by position, not by name, so this must stay
                        ' the only parameter added and must match the single "?" in the query.
                        da.SelectCommand.Parameters.AddWithValue("@Cap", subTema)
                    End If
                    da.Fill(dt)
                End Using

                'LOGICA
                LISTA_IDS_PREGUNTAS.Clear()

                For Each row As DataRow In dt.Rows
                    LISTA_IDS_PREGUNTAS.Add(row("Id").ToString())
                Next

                TOTALPreg = LISTA_IDS_PREGUNTAS.Count()
            End Using

        Catch ex As Exception
            ' The message names this method so the failing step can be identified.
            MsgBox(ex.Message & " LLenaStrPreguntasPracticar")
            ' No list was read, so no earlier list may stand for it.
            LISTA_IDS_PREGUNTAS.Clear()
            TOTALPreg = 0
        End Try
    End Sub

    ''' <summary>
    ''' Resets the per-test counters and NUMAct to the first question. Lb_total_preguntas becomes
    ''' "0" rather than empty, which is what Cmb_FontSize_SelectedIndexChanged tests.
    ''' </summary>
    Private Sub ContadoresaCero()
        NUMAct = 0
        intentos = 0
        correctas = 0
        incorrectas = 0
        Lb_total_preguntas.Text = 0
        LabIncorrectas.Text = intentos
        LabCorrectas.Text = correctas
    End Sub

    ''' <summary>
    ''' Loads one question by Id and renders it. It restarts the per-question timer, calls
    ''' GenAlterRand(5), writes the styled head, adds the question text and the five alternatives in
    ''' shuffled order, remaps respuesta to the shown order, and prepares the reference text. The
    ''' progress labels are updated afterwards even if loading failed.
    ''' </summary>
    Public Sub CargarPreguntasPracticar(idPreg As String)
        Dim myReader As OleDb.OleDbDataReader = Nothing
        Try
            Dim StrP_Preg As String = ""
            Dim StrParrRef As String
            ' Reference text is one pixel smaller than the question text: a font size of "16"
            ' gives 15. A non-numeric font size throws here and only shows the error message.
            Dim nfontRef As String = CInt(Cmb_FontSize.Text) - 1
            respuesta = ""
            IniTimerPreg()
            '¿Cambiarán las alternativas ventana? Si/No
            GenAlterRand(5)

            ' Reads every column of the row; the column numbers used below (3 to 14 and 19) are
            ' positions in Bco_<subject>, so they break if that table's column order changes.
            Data_com = New OleDb.OleDbCommand("Select * from Bco_" & ASIGNATURA_eligida & " where Id =" & idPreg & "", ObtenerConexionPorAsignatura)
            myReader = Data_com.ExecuteReader()
            strBuilder.Clear()
            strBodyPrg.Clear()
            strB_RTrad.Clear()
            strBuilder.Append("<!DOCTYPE html>")
            strBuilder.Append("        <html lang='es'>")
            strBuilder.Append("        <head>")
            strBuilder.Append("            <meta charset='UTF-8'>")
            strBuilder.Append("            <style>")
            strBuilder.Append("                body {")
            strBuilder.Append("                    font-family: Segoe UI;")
            strBuilder.Append("                    font-size: " & Cmb_FontSize.Text & "px;")
            strBuilder.Append("                    background-color: #e7f3f5;")
            strBuilder.Append("                    margin-top: 5px;")
            strBuilder.Append("                }")
            strBuilder.Append("                p.pregunta {")
            strBuilder.Append("                  margin: 0em;")
            If Chk_NumeroPreg.Checked Then
                strBuilder.Append("                   margin-left: 2em;")
                strBuilder.Append("                   text-indent: -2em;")
            End If
            strBuilder.Append("                    color: #20444f;")
            strBuilder.Append("                }")
            strBuilder.Append("                p.alternativas {")
            If Chk_SeparaOpc.Checked Then
                strBuilder.Append("                   margin: 15px;")
            Else
                strBuilder.Append("                   margin: 5px;")
            End If
            strBuilder.Append("                   margin-left: 48px;")
            strBuilder.Append("                   text-indent: -52px;")
            strBuilder.Append("                    color: #20444f;")
            strBuilder.Append("                }")
            strBuilder.Append("                p.respcorrect {")
            strBuilder.Append("                  margin: 0em;")
            strBuilder.Append("                   margin-left: 2em;")
            strBuilder.Append("                    color: #fbe8cd;")
            strBuilder.Append("                }")
            strBuilder.Append("            </style>")
            strBuilder.Append("        </head>")
            strBuilder.Append("<body>")
            ' When no row matches the Id, the browser keeps the previous page.
            If myReader.HasRows Then
                myReader.Read()
                strBodyPrg.Append("<p class='pregunta'>")
                If Chk_NumeroPreg.Checked = True Then
                    ' Column 19 is prefixed as the question number and column 3 is the question
                    ' text. Each line feed becomes a new pregunta paragraph, so Pregunta_Format
                    ' finds one paragraph tag per extra line.
                    StrP_Preg = myReader(19).ToString & ". " & myReader(3).ToString.Replace(vbLf, "</p><p class='pregunta'>")
                    Pregunta_Format(StrP_Preg)
                Else
                    StrP_Preg = myReader(3).ToString.Replace(vbLf, "</p><p class='pregunta'>")
                    Pregunta_Format(StrP_Preg)
                End If
                strBodyPrg.Append("</p>")
                ' Column 9 holds the correct letter in the stored order of the alternatives; it is
                ' remapped below.
                respuesta = myReader(9).ToString
                strBodyPrg.Append("<div style='text-indent: 1px; padding-top: 15px; padding-left: 0px;'>")
                ' In horizontal layout all five alternatives share one paragraph and are separated
                ' by em spaces; otherwise each alternative gets its own paragraph ending in a line
                ' break.
                If Chk_Alter_V_H.Checked Then
                    strBodyPrg.Append("<p class='alternativas'>")
                End If
                For i = 3 To 7
                    If Chk_Alter_V_H.Checked = False Then
                        strBodyPrg.Append("<p class='alternativas'>")
                    End If
                    ' Chr(i + 94) for i = 3 to 7 gives "a" to "e" (i = 3 gives Chr(97) = "a").
                    ' These are the element ids alt_a to alt_e that WebBrowser1_MouseUp matches.
                    strBodyPrg.Append("<input type='radio' id='alt_" & Chr(i + 94) & "' name='alter'/>&nbsp;" & Chr(i + 94) & ".&emsp;")
                    ' The code reads LISTAopcionesALEATORIA as option numbers from 1 to 5: shown
                    ' slot k takes the alternative from column entry + 3 of the row.
                    StrP_Preg = myReader(LISTAopcionesALEATORIA(i - 3) + 3).ToString.Replace(vbLf, "<br>")
                    strBodyPrg.Append(Get_ImageFromDB(StrP_Preg).ToString)
                    If Chk_Alter_V_H.Checked Then
                        strBodyPrg.Append("&emsp;&emsp;")
                    Else
                        strBodyPrg.Append("<br>")
                    End If
                    If Chk_Alter_V_H.Checked = False Then
                        strBodyPrg.Append("</p>")
                    End If
                Next
                If Chk_Alter_V_H.Checked Then
                    strBodyPrg.Append("</p>")
                End If
                strBodyPrg.Append("</div>")
                ' Finds the shown slot that holds the stored answer. For example, with a stored
                ' "A" (option 1) and shuffle {3,5,1,2,4}, slot 2 matches, so respuesta becomes
                ' "C". If no slot matches, respuesta keeps the stored letter.
                For i = 0 To 4
                    If respuesta = Chr(LISTAopcionesALEATORIA(i) + 64).ToString Then
                        respuesta = Chr(i + 65).ToString
                        Exit For
                    End If
                Next

                ' For the EXAMEN_1 subject, column 10 is shown as preformatted text. Each blank
                ' line gets four spaces before every line feed becomes <br/>.
                If ASIGNATURA_eligida = EXAMEN_1 Then
                    StrP_Preg = myReader(10).ToString.Replace(vbLf & vbLf, vbLf & "    " & vbLf)
                    StrParrRef = "<span style='white-space: pre; font-family: Segoe UI; font-size: " & nfontRef & "px;'>" & StrP_Preg.Replace(vbLf, "<br/>") & "</span>"
                    strB_RTrad.Append(Get_ImageFromDB(StrParrRef).ToString)
                Else
                    ' For the other subjects, column 10 is a paragraph Id and columns 13 and 14
                    ' are the book code and detail. The reference text is looked up in the table
                    ' that GetFormatCodigoReglamento derives from the code.
                    ID_PARR_REF = myReader(10).ToString
                    COD_REGLIBRO = myReader(13).ToString
                    DETALLE_REGLIBRO = myReader(14).ToString

                    Lb_P_Tema.Text = COD_REGLIBRO & " " & DETALLE_REGLIBRO
                    StrParrRef = "<pre><span style='font-family: Segoe UI; font-size: " & nfontRef & "px;'>" & Lb_P_Tema.Text & vbCrLf & Get_Ref_From_CodTitulo(ID_PARR_REF, GetFormatCodigoReglamento(COD_REGLIBRO)) & "</span></pre>"
                    strB_RTrad.Append(Get_ImageFromDB(StrParrRef.Replace(vbLf, "<br>")).ToString)
                End If
                Lb_P_Asignatura.Text = ASIGNATURA_eligida
                Lb_P_Subtema.Text = SUBTEMA_elegido
                ' NIVELPREG is captured before the correct-answer dialog opens. A change to it in
                ' that dialog is what triggers the Nivel update. An empty Nivel reads as 0.
                NIVELPREG = Val(myReader(12).ToString)

                ' The head is finished above; strBodyPrg is appended but kept intact, because the
                ' error report copies it on a wrong answer.
                strBuilder.Append(strBodyPrg)
                strBuilder.Append("</body>")
                strBuilder.Append("</html>")
                WebBrowser1.DocumentText = strBuilder.ToString
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Closes the reader even when building the page throws, so the shared connection can
            ' run the next command.
            If myReader IsNot Nothing Then myReader.Close()
        End Try
        ' NUMAct is zero-based, so the first of 10 questions shows 1 as current and 9 remaining.
        Lb_numActual.Text = NUMAct + 1
        Lb_restantes.Text = TOTALPreg - (NUMAct + 1)
        ProgressBar1.Value = NUMAct + 1

        ' Stored in a control so that PreteclaCual can pass it to Msj_Correcto without rebuilding
        ' it.
        RTextBoxRef_Traduccion.Text = strB_RTrad.ToString
    End Sub

    ''' <summary>
    ''' Walks the question text one character at a time with 1-based Mid and writes into strBodyPrg.
    ''' It indents each inner paragraph tag, turns «««path»»» markers into image tags, and widens "(
    ''' )". The first paragraph tag is written by the caller, so only lines after a line feed get
    ''' this indent.
    ''' </summary>
    Private Sub Pregunta_Format(cadena As String)
        Dim strRuta As String = ""
        Dim imagen As Integer = 0
        Dim i As Integer
        Dim Lar As Integer = cadena.Length

        For i = 1 To Lar
            If Mid(cadena, i, 20) = "<p class='pregunta'>" Then
                ' A paragraph starting with plain text gets two em spaces, one starting with "( )"
                ' gets one non-breaking space, and one starting with a digit from 1 to 9 gets
                ' three; for example, a line "2) texto" gets three spaces.
                If Mid(cadena, i, 23) <> "<p class='pregunta'>( )" And Mid(cadena, i, 21) <> "<p class='pregunta'>1" And Mid(cadena, i, 21) <> "<p class='pregunta'>2" And Mid(cadena, i, 21) <> "<p class='pregunta'>3" And Mid(cadena, i, 21) <> "<p class='pregunta'>4" And Mid(cadena, i, 21) <> "<p class='pregunta'>5" And Mid(cadena, i, 21) <> "<p class='pregunta'>6" And Mid(cadena, i, 21) <> "<p class='pregunta'>7" And Mid(cadena, i, 21) <> "<p class='pregunta'>8" And Mid(cadena, i, 21) <> "<p class='pregunta'>9" Then
                    strBodyPrg.Append("<p class='pregunta'>&emsp;&emsp;")
                    i = i + 20
                Else
                    If Mid(cadena, i, 23) = "<p class='pregunta'>( )" Then
                        strBodyPrg.Append("<p class='pregunta'>&nbsp;")
                    Else
                        strBodyPrg.Append("<p class='pregunta'>&nbsp;&nbsp;&nbsp;")
                    End If

                    ' Skips past the 20-character tag so the loop continues at the first character
                    ' of the paragraph's text; that character is still handled below in the same
                    ' pass.
                    i = i + 20
                End If
            End If

            ' Markers are consumed by moving i forward by 3; the character after the marker is
            ' then handled in the same pass, so none is lost.
            Select Case Mid(cadena, i, 3)
                Case "«««"
                    imagen = 1
                    i = i + 3
                Case "»»»"
                    imagen = 0
                    i = i + 3
                    strBodyPrg.Append("<img src='file:///" + CARPETA_IMAGEN + "/" + strRuta + IMA_EXT + "'/>")
                    strRuta = ""
                Case "( )"
                    strBodyPrg.Append("(&nbsp;&nbsp;&nbsp;)")
                    i = i + 3
            End Select

            ' Between the image markers, characters build the path, and backslashes become forward
            ' slashes for the file URL. Elsewhere each character is copied unchanged.
            If imagen = 1 Then
                If Mid(cadena, i, 1) = "\" Then
                    strRuta = strRuta & "/"
                Else
                    strRuta = strRuta & Mid(cadena, i, 1)
                End If
            Else
                strBodyPrg.Append(Mid(cadena, i, 1))
            End If
        Next

    End Sub

    Private Function Get_ImageFromDB(cadena As String) As StringBuilder
        Dim resultado As New StringBuilder()

        Dim indice As Integer = 0

        While indice < cadena.Length
            Dim inicio As Integer = cadena.IndexOf("«««", indice)
            If inicio = -1 Then
                ' No hay más código de imagen, añadir el resto al StringBuilder y salir
                resultado.Append(cadena.Substring(indice))
                Exit While
            End If

            ' Añadir el texto antes del primer identificador (si hay)
            If inicio > indice Then
                resultado.Append(cadena.Substring(indice, inicio - indice))
            End If

            ' The closing marker is searched only after the opening one, so a closing marker that
            ' appears earlier in the text is copied as plain text.
            Dim fin As Integer = cadena.IndexOf("»»»", inicio + 3)
            If fin = -1 Then
                ' Si no se encuentra el segundo identificador, añadir el resto del texto al StringBuilder y salir
                resultado.Append(cadena.Substring(inicio))
                Exit While
            End If

            Dim strRuta As String = cadena.Substring(inicio + 3, fin - inicio - 3).Replace("\", "/")

            ' Construir y añadir el código de imagen al StringBuilder
            resultado.AppendFormat("<img src='file:///{0}/{1}{2}'/>", CARPETA_IMAGEN, strRuta, IMA_EXT)
            ' Continues after the closing marker, so several images in one text are all replaced.
            indice = fin + 3

        End While

        Return resultado
    End Function

    ''' <summary>
    ''' Returns columns 3, 4, 5 and 6 of the first row for the given paragraph Id, joined by CRLF;
    ''' column 4 is left out when it is empty. No row, or any error including an unknown subject or
    ''' table, gives "".
    ''' </summary>
    Private Function Get_Ref_From_CodTitulo(idParr As String, Tabla As String) As String
        Dim _ref As String = ""
        Try
            ' The Id is passed as a positional parameter; the table name comes from
            ' GetFormatCodigoReglamento and is joined into the text.
            Data_com = New OleDb.OleDbCommand("Select * from " & Tabla & " WHERE Id_Parr = ?", ObtenerConexionPorAsignatura)
            Data_com.Parameters.AddWithValue("@Id_Parr", idParr)
            Using myReader As OleDb.OleDbDataReader = Data_com.ExecuteReader()
                If myReader.HasRows Then
                    myReader.Read()
                    _ref = myReader(3).ToString & vbCrLf
                    If myReader(4).ToString.Length > 0 Then
                        _ref &= myReader(4).ToString & vbCrLf
                    End If
                    _ref &= myReader(5).ToString & vbCrLf & myReader(6).ToString
                End If
            End Using
        Catch ex As Exception
            _ref = ""
        End Try
        Return _ref
    End Function

    ''' <summary>
    ''' Each DocumentText assignment loads a new document, so the MouseUp handler and the script are
    ''' attached again to every new body.
    ''' </summary>
    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        Dim doc As HtmlDocument = WebBrowser1.Document
        AddHandler doc.Body.MouseUp, AddressOf WebBrowser1_MouseUp

        If WebBrowser1.Document IsNot Nothing Then
            ' The script blocks selecting, copying, cutting and the context menu inside the page.
            Dim script As String = "
                document.body.onselectstart = function() { return false; };
                document.body.oncopy = function() { return false; };
                document.body.oncut = function() { return false; };
                document.body.oncontextmenu = function() { return false; };
            "
            WebBrowser1.Document.InvokeScript("eval", New Object() {script})
        End If
    End Sub

    ''' <summary>
    ''' Setting IsInputKey to False keeps Ctrl+C from being treated as an input key for the browser
    ''' control, and the user is told that copying is disabled.
    ''' </summary>
    Private Sub WebBrowser1_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles WebBrowser1.PreviewKeyDown
        ' Verificar si se presionó la combinación de teclas Ctrl + C
        If e.Control AndAlso e.KeyCode = Keys.C Then
            ' Cancelar el evento Ctrl + C
            e.IsInputKey = False
            ' Mostrar mensaje informativo (opcional)
            MsgBox("Copiar está deshabilitado", vbInformation)
        End If
    End Sub

    ''' <summary>
    ''' Maps a left click to an answer letter. It converts the screen cursor position to browser
    ''' coordinates, takes the element under it, and acts only when that element is one of the radio
    ''' inputs alt_a to alt_e. Clicks on alternative text or elsewhere do nothing.
    ''' </summary>
    Private Sub WebBrowser1_MouseUp(sender As Object, e As HtmlElementEventArgs)

        ' Obtener la posición actual del cursor en coordenadas del formulario
        Dim formPoint As New Point(MousePosition.X, MousePosition.Y)
        ' Convertir la posición del cursor a coordenadas relativas al WebBrowser
        Dim webBrowserPoint As Point = WebBrowser1.PointToClient(formPoint)
        ' Obtener el elemento en la posición del cursor
        Dim ElementSelected As HtmlElement = WebBrowser1.Document.GetElementFromPoint(webBrowserPoint)
        ' Verificar si se seleccionó una opción en el DOC en vivo de la página
        If e.MouseButtonsPressed = MouseButtons.Left Then
            ' The ids are lower case but the letters passed on are upper case, because respuesta
            ' is built with Chr(i + 65).
            Select Case ElementSelected.Id
                Case "alt_a"
                    ElementSelected.SetAttribute("checked", "checked")
                    PreteclaCual("A")
                Case "alt_b"
                    ElementSelected.SetAttribute("checked", "checked")
                    PreteclaCual("B")
                Case "alt_c"
                    ElementSelected.SetAttribute("checked", "checked")
                    PreteclaCual("C")
                Case "alt_d"
                    ElementSelected.SetAttribute("checked", "checked")
                    PreteclaCual("D")
                Case "alt_e"
                    ElementSelected.SetAttribute("checked", "checked")
                    PreteclaCual("E")
            End Select
        End If
    End Sub

    Private Sub LabIntentos_TextChanged(sender As Object, e As EventArgs) Handles LabIntentos.TextChanged
        ' Picks the message for the wrong-answer dialog from the attempt count: 2, 3, or more than
        ' 3. The first attempt keeps whatever text the dialog already holds, and the reset to 0 in
        ' Siguiente matches no branch.
        If LabIntentos.Text = 2 Then
            Msj_Incorrecto.mensaje.Text = " Piensalo bien, no eres para esto."
        End If
        If LabIntentos.Text = 3 Then
            Msj_Incorrecto.mensaje.Text = "Estas Perdido, no sabes lo que haces."
        End If
        If LabIntentos.Text > 3 Then
            Msj_Incorrecto.mensaje.Text = "Pide tu baja y dedicate a otra cosa."
        End If
    End Sub

    ''' <summary>
    ''' Right answer: it pauses the timers, fills and shows Msj_Correcto, may write a new Nivel,
    ''' then resumes the timers and moves on. Wrong answer: it counts the attempt, shows
    ''' Msj_Incorrecto, and logs the attempt in the report. For example, B wrong, D wrong, then C
    ''' right logs two attempt lines, closes the entry, and counts one incorrect question.
    ''' </summary>
    Private Sub PreteclaCual(tecla As String)
        Dim Incorrect As String

        If respuesta = tecla Then
            ' Pausing first keeps the time spent in the dialog out of the test stopwatch.
            ImgTimeTrabajando_Click(ImgTimeTrabajando, System.EventArgs.Empty)
            Msj_Correcto.Lbl_Correcta.Text = "Respuesta Correcta: " & LCase(respuesta)
            Msj_Correcto.Lb_RespondidaEN.Text = "Respondida en: " & LMp.Text & "  min : " & LSp.Text & " seg"
            Msj_Correcto.WB__Ref_Tradu.DocumentText = RTextBoxRef_Traduccion.Text
            ' A question with wrong attempts has an open report entry from its first miss; these
            ' tags close the respcorrect paragraph and its div.
            If intentos > 0 Then
                ' Agrega el texto al RichTextBox en la pregunta actual del reporte Preguntas Incorrectas
                RTextBoxReporte.AppendText("</p></div>")
                RTextBoxReporte.AppendText("<hr>")
                Msj_Correcto.Lbl_Cant_Intentos.ForeColor = Color.Red
                ' NIVELPREG = 1 is read as the question already being in the personal bank, and
                ' the text also depends on whether there was one miss or several.
                If NIVELPREG = 1 Then
                    If intentos > 1 Then
                        Msj_Correcto.Lbl_Cant_Intentos.Text = "Pregunta guardada; estuvo muy difícil. Manténgala para practicarla hasta aprenderla."
                    Else
                        Msj_Correcto.Lbl_Cant_Intentos.Text = "Pregunta guardada; estuvo difícil. Manténgala para practicarla hasta aprenderla."
                    End If
                Else
                    If intentos > 1 Then
                        Msj_Correcto.Lbl_Cant_Intentos.Text = "Pregunta no guardada; estuvo muy difícil. Guárdela para practicarla hasta aprenderla."
                    Else
                        Msj_Correcto.Lbl_Cant_Intentos.Text = "Pregunta no guardada; estuvo difícil. Guárdela para practicarla hasta aprenderla."
                    End If
                End If
            Else
                Msj_Correcto.Lbl_Cant_Intentos.ForeColor = Color.Green
                If NIVELPREG = 1 Then
                    Msj_Correcto.Lbl_Cant_Intentos.Text = "Pregunta guardada. ¿Ya se la aprendió? Si está seguro, quítela; si no, manténgala para practicarla hasta aprenderla."
                Else
                    Msj_Correcto.Lbl_Cant_Intentos.Text = "Pregunta no guardada. ¿Ya se la aprendió? Si está seguro, felicitaciones; si no, guárdela para practicarla hasta aprenderla."
                End If
            End If
            ' The level is compared across the modal dialog; only a change made in Msj_Correcto
            ' leads to the UPDATE.
            Dim n_anterior As Integer = NIVELPREG
            Msj_Correcto.ShowDialog()
            If NIVELPREG <> n_anterior Then
                ' Writes the new level for ID_PREG_Act_TABLA, the Id that RefreshPregPracticar set
                ' for the question now shown.
                Dim sql As String = "UPDATE [Bco_" & ASIGNATURA_eligida & "] SET [Nivel] = " & NIVELPREG & " WHERE [Id] = " & ID_PREG_Act_TABLA
                Try
                    ' TÉCNICA and ESPECIALIDAD go to Data_con; every other subject goes to
                    ' Data_conIR.
                    If ASIGNATURA_eligida = "TÉCNICA" OrElse ASIGNATURA_eligida = "ESPECIALIDAD" Then
                        Using cmd As New OleDbCommand(sql, Data_con)
                            cmd.ExecuteNonQuery()
                        End Using
                    Else
                        Using cmd As New OleDbCommand(sql, Data_conIR)
                            cmd.ExecuteNonQuery()
                        End Using
                    End If
                Catch ex As Exception
                    MsgBox("Error al actualizar nivel: " & ex.Message, MsgBoxStyle.Critical)
                End Try
                ' Recounts the personal bank, since a level change can move the question into or
                ' out of it.
                ContarTodoPracticar()
            End If
            ' Resumes the timers before Siguiente loads the next question or ends the test.
            ImgTimerDetenido_Click(ImgTimerDetenido, System.EventArgs.Empty)
            Siguiente()
        Else
            intentos += 1
            LabIntentos.Text = intentos
            Msj_Incorrecto.ShowDialog()
            ' Only the first miss opens a report entry, which holds the question body, the shown
            ' correct letter and an open respcorrect paragraph; later misses only add attempt
            ' lines to it.
            If LabIntentos.Text = "1" Then
                ' LabIncorrectas is incremented only by Siguiente, so this number is the count of
                ' incorrect questions so far plus one.
                Incorrect = LabIncorrectas.Text + 1
                RTextBoxReporte.AppendText("<div style='background-color: #e7f3f5; margin-right: 12em; padding: 1em; border-radius: 5px;'>")
                RTextBoxReporte.AppendText("<p class='pregunta'><b>" & Cmbo_Tema.Text & "</b>, Incorrecta N° " & Incorrect & "</p>")
                RTextBoxReporte.AppendText(strBodyPrg.ToString)
                RTextBoxReporte.AppendText("</div>")
                RTextBoxReporte.AppendText("<div style='background-color: #fcefdc;  margin-right: 12em; padding: 1em; border-radius: 5px;'>")
                RTextBoxReporte.AppendText("<p class='respcorrect'><b>La respuesta correcta es:</b> " & respuesta & "</p>")
                RTextBoxReporte.AppendText("<p class='respcorrect'>")
            End If
            ' Agrega el texto al RichTextBox en la pregunta actual del reporte Preguntas Incorrectas
            RTextBoxReporte.AppendText("  Intento N° " & LabIntentos.Text & ", respondiste: " & tecla & "<br>")
        End If
    End Sub

    ''' <summary>
    ''' Records the finished question as correct or incorrect, clears the attempt count, and
    ''' advances NUMAct. Reaching TOTALPreg ends the test; otherwise the next question is loaded.
    ''' </summary>
    Sub Siguiente()
        If intentos > 0 Then
            incorrectas += 1
            LabIncorrectas.Text = incorrectas
        Else
            correctas += 1
            LabCorrectas.Text = correctas
        End If
        intentos = 0
        LabIntentos.Text = intentos
        NUMAct += 1
        ' With 10 questions, finishing the tenth makes NUMAct 10, which equals TOTALPreg and ends
        ' the test.
        If NUMAct = TOTALPreg Then
            TimerDetenido()
            MessageBox.Show("Ud. ha llegado al final de las preguntas")
            TestCompleto = True
            TerminarTest()
        Else
            RefreshPregPracticar()
        End If
    End Sub

    ''' <summary>
    ''' Stops the test clock and the per-question timer and clears the per-question minute and
    ''' second labels; it is the last step of TerminarTest.
    ''' </summary>
    Private Sub FinalizarTimers()
        TimerReglam.Enabled = False
        LSp.Text = 0
        LMp.Text = 0
        TimerPregunta.Enabled = False
    End Sub

    ''' <summary>
    ''' Restarts the per-question count from 0:00 on every question load, including reloads caused
    ''' by display options.
    ''' </summary>
    Private Sub IniTimerPreg()
        LSp.Text = 0
        LMp.Text = 0
        TimerPregunta.Enabled = True
        TimerPregunta.Start()
    End Sub

    ''' <summary>
    ''' Pauses and resumes swap the two clock images, which are also the click targets that toggle
    ''' between pause and run.
    ''' </summary>
    Private Sub TimerDetenido()
        ImgTimerDetenido.Visible = True
        ImgTimeTrabajando.Visible = False
        TimerReglam.Stop()
        StopWatch.Stop()
        TimerPregunta.Stop()
    End Sub

    Private Sub TimerTrabajando()
        ImgTimerDetenido.Visible = False
        ImgTimeTrabajando.Visible = True
        TimerReglam.Start()
        StopWatch.Start()
        TimerPregunta.Start()
    End Sub

    Private Sub TimerReglam_Tick(sender As Object, e As EventArgs) Handles TimerReglam.Tick
        Dim ts As TimeSpan = StopWatch.Elapsed
        ' Hours come from TotalHours, so they keep counting past 23; for example, 25 hours shows
        ' as "25:..".
        Lb_CronoReglam.Text = String.Format("{0:00}:{1:00}:{2:00}", Math.Floor(ts.TotalHours), ts.Minutes, ts.Seconds)
    End Sub

    Private Sub ImgTimeTrabajando_Click(sender As Object, e As EventArgs) Handles ImgTimeTrabajando.Click
        TimerDetenido()
    End Sub

    Public Sub ImgTimerDetenido_Click(sender As Object, e As EventArgs) Handles ImgTimerDetenido.Click
        TimerTrabajando()
    End Sub

    ''' <summary>
    ''' Each tick adds one to the second label and carries into the minute label at 60. Warnings
    ''' appear at one and two minutes when CheckMostrarAviso is checked.
    ''' </summary>
    Private Sub TimerPregunta_Tick(sender As Object, e As EventArgs) Handles TimerPregunta.Tick
        LSp.Text = LSp.Text + 1
        If LSp.Text = 60 Then
            LMp.Text = LMp.Text + 1
            LSp.Text = 0
            If LMp.Text = 1 Then
                If CheckMostrarAviso.Checked = True Then
                    MsgBox("Tiempo Mínimo de respuesta," & vbCrLf & "para que te alcance tiempo en terminar el examen ", MsgBoxStyle.OkOnly, "Tiempo Mínimo")
                End If
            End If

            ' At two minutes the count restarts from zero only when warnings are on; with warnings
            ' off the minute label keeps growing.
            If LMp.Text = 2 Then
                If CheckMostrarAviso.Checked = True Then
                    MsgBox("Demasiado Tiempo para una pregunta." & vbCrLf & "Asi te faltará tiempo para terminar el examen", MsgBoxStyle.OkOnly, "Tiempo expirado")
                    LMp.Text = 0
                    LSp.Text = 0
                End If
            End If
        End If
    End Sub

    Private Sub Btn_SalirTest_Click(sender As Object, e As EventArgs) Handles Btn_SalirTest.Click
        ' Leaving early marks the test as not complete, so TerminarTest will not show
        ' Pic_BienHecho.
        If MsgBox("Ud. no ha terminado el Test aún," & vbCrLf & "¿Desea terminar el Test de este Reglamento ahora (S/N)?", vbYesNo, "") = vbYes Then
            TestCompleto = False
            TerminarTest()
        End If
    End Sub

    ''' <summary>
    ''' Closes the report HTML, writes it to ARCHIVO_REPORTE, shows the total time, and offers the
    ''' report when there were misses. It then returns the screen to selection mode and resets the
    ''' counters, the stopwatch and the timers.
    ''' </summary>
    Public Sub TerminarTest()
        RTextBoxReporte.AppendText("</body></html>")
        CrearReporte_Practica()
        MessageBox.Show(Lb_CronoReglam.Text & " segundos", "Tiempo total empleado", MessageBoxButtons.OK, MessageBoxIcon.Information)
        If incorrectas > 0 Then
            If MessageBox.Show("¿Desea ver el reporte de sus errores ahora?", "Reporte de Error", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' Process.Start on an HTML path opens it with the program associated with that
                ' file type.
                Process.Start(ARCHIVO_REPORTE)
            End If
            Pic_BienHecho.Visible = False
        Else
            If TestCompleto Then
                Pic_BienHecho.Visible = True
            Else
                Pic_BienHecho.Visible = False
            End If
        End If

        ' Cargar el html vacio para liberar los archivos .Js
        WebBrowser1.DocumentText = LimpiaPagina()

        ' Volver a los contadores de estadística a cero
        Lb_restantes.Visible = False
        ProgressBar1.Visible = False
        Lb_numActual.Visible = False
        Lb_total_preguntas.Visible = False
        ContadoresaCero()
        Gpo_CmbPreguntas.Visible = True
        ActivaRbBanco_Conteo()
        Gpo_Opciones.Visible = False
        Gpo_Cronometro.Visible = False
        Gpo_Estadística.Visible = False
        Lb_P_Asignatura.Visible = False
        Lb_P_Tema.Visible = False
        Lb_P_Subtema.Visible = False
        ImgTimerDetenido.Visible = True
        ImgTimeTrabajando.Visible = False
        ' The stopwatch is reset only here, so the next test starts from zero.
        StopWatch.Reset()
        Lb_CronoReglam.Text = "00:00:00"
        Btn_Achica.Visible = False
        Pnl_Inferior.Enabled = False
        Btn_SalirTest.Visible = False
        FinalizarTimers()
    End Sub

    Private Sub Chk_NumeroPreg_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_NumeroPreg.CheckedChanged
        ' Only re-renders while a test is showing; RefreshPregPracticar reloads the question from
        ' the database.
        If Gpo_Opciones.Visible Then
            RefreshPregPracticar()
        End If
    End Sub

    Private Sub Pic_Deshacer_Click(sender As Object, e As EventArgs) Handles Pic_Deshacer.Click
        ' Setting the text can also raise Cmb_FontSize_SelectedIndexChanged, so the question may
        ' be reloaded twice.
        Cmb_FontSize.Text = "16"
        RefreshPregPracticar()
    End Sub

    Private Sub Cmb_FontSize_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_FontSize.SelectedIndexChanged
        ' ContadoresaCero leaves this label as "0", not empty, so after Load the check passes; the
        ' bounds test in RefreshPregPracticar decides whether anything loads.
        If Lb_total_preguntas.Text <> "" Then
            RefreshPregPracticar()
        End If
    End Sub

    Private Sub Chk_SeparaOpc_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_SeparaOpc.CheckedChanged
        RefreshPregPracticar()
    End Sub

    Private Sub Chk_Alter_V_H_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_Alter_V_H.CheckedChanged
        ' Horizontal layout hides the spacing option and clears it. When it was checked, clearing
        ' it raises its own handler, which reloads the question once more.
        If Chk_Alter_V_H.Checked Then
            Chk_SeparaOpc.Visible = False
            Chk_SeparaOpc.Checked = False
        Else
            Chk_SeparaOpc.Visible = True
        End If
        RefreshPregPracticar()
    End Sub

    ''' <summary>
    ''' Every refresh goes through CargarPreguntasPracticar, which restarts the per-question timer,
    ''' calls GenAlterRand again and recomputes respuesta. An NUMAct outside the list does nothing.
    ''' </summary>
    Private Sub RefreshPregPracticar()
        If NUMAct >= 0 And NUMAct < LISTA_IDS_PREGUNTAS.Count Then
            ' Sets the Id that the Nivel UPDATE in PreteclaCual writes to.
            ID_PREG_Act_TABLA = LISTA_IDS_PREGUNTAS(NUMAct)
            CargarPreguntasPracticar(ID_PREG_Act_TABLA)
        End If
    End Sub

    ''' <summary>
    ''' The report is not closed until TerminarTest, so the closing tags are added only for this
    ''' view. It can be hidden whatever the counter, which a finished test sets back to zero.
    ''' </summary>
    Private Sub Chk_Incorrectas_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_Incorrectas.CheckedChanged
        If incorrectas > 0 OrElse Not Chk_Incorrectas.Checked Then
            If Chk_Incorrectas.Checked Then
                WB_Reporte.DocumentText = RTextBoxReporte.Text & "</body></html>"
                WB_Reporte.Visible = True
            Else
                WB_Reporte.DocumentText = ""
                WB_Reporte.Visible = False
            End If
        End If
    End Sub

    Private Sub CrearReporte_Practica()
        Try
            ' Opens with append set to False, so each test overwrites any earlier report for the
            ' same table and topic.
            Dim oTW As System.IO.TextWriter = New System.IO.StreamWriter(ARCHIVO_REPORTE, False, System.Text.Encoding.UTF8)

            oTW.Write(RTextBoxReporte.Text)

            oTW.Close()
        Catch ex As Exception
            MsgBox(ex.Message & "cuando creo el archivo de reporte")
        End Try
    End Sub

    Private Sub Btn_Achica_Click(sender As Object, e As EventArgs) Handles Btn_Achica.Click
        ' Pauses the test clock while the help form is open; it is not resumed here.
        ImgTimeTrabajando_Click(ImgTimeTrabajando, System.EventArgs.Empty)
        Msj_Ayuda_Achica.Show()
    End Sub

    Private Sub Chk_NumPreg1_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_NumPreg1.CheckedChanged
        If Chk_NumPreg1.Checked Then
            ' Mirrors this box into Chk_NumeroPreg, whose own handler reloads the question while a
            ' test is showing.
            Chk_NumeroPreg.Checked = True
        Else
            Chk_NumeroPreg.Checked = False
        End If

    End Sub

    Private Sub btnAbreviaturas_Click(sender As Object, e As EventArgs) Handles btnAbreviaturas.Click

        ' A new instance is opened without a modal wait on each click.
        Dim formAbreviaturas As New Frm_ZAbreviaturas()
        formAbreviaturas.Show()
    End Sub

    ''' <summary>
    ''' Closes and disposes both connections, then forces a garbage collection, waits for finalizers
    ''' and sleeps 500 ms before the form closes and the main form is shown.
    ''' </summary>
    Private Sub CerrarConexiones()
        If Data_con IsNot Nothing Then
            If Data_con.State = ConnectionState.Open Then Data_con.Close()
            Data_con.Dispose()
        End If

        If Data_conIR IsNot Nothing Then
            If Data_conIR.State = ConnectionState.Open Then Data_conIR.Close()
            Data_conIR.Dispose()
        End If

        GC.Collect()
        GC.WaitForPendingFinalizers()
        Threading.Thread.Sleep(500)
    End Sub

    Private Sub RB_Principal_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Principal.CheckedChanged
        LimpiaCmboSelBcoPrinPer()
        ' Any switch between banks clears the subject, topic and page and recounts through
        ' LimpiaCmboSelBcoPrinPer; the checked bank's panel is enabled and highlighted.
        If RB_Principal.Checked Then
            RB_Principal.ForeColor = Color.Yellow
            Pnl_Principal.BorderStyle = BorderStyle.FixedSingle
            Pnl_Principal.Enabled = True
        Else
            RB_Principal.ForeColor = Color.LightGray
            Pnl_Principal.BorderStyle = BorderStyle.None
            Pnl_Principal.Enabled = False
        End If
    End Sub

    Private Sub RB_Personal_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Personal.CheckedChanged
        LimpiaCmboSelBcoPrinPer()
        If RB_Personal.Checked Then
            RB_Personal.ForeColor = Color.Yellow
            Pnl_Personal.BorderStyle = BorderStyle.FixedSingle
            Pnl_Personal.Enabled = True
        Else
            RB_Personal.ForeColor = Color.LightGray
            Pnl_Personal.BorderStyle = BorderStyle.None
            Pnl_Personal.Enabled = False
        End If
    End Sub

    Private Sub Frm_Practicar_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Answering No cancels the close, and the connections stay open.
        If MessageBox.Show("¿Desea terminar la Practica ahora?", "Retornar", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            CerrarConexiones()
            F2_Main.Show()
        Else
            e.Cancel = True
        End If
    End Sub

    Private Sub LimpiaCmboSelBcoPrinPer()
        ' If the index was not already -1, this raises Cmbo_Asignatura_SelectedIndexChanged before
        ' the lines below run.
        Cmbo_Asignatura.SelectedIndex = -1
        Cmbo_Asignatura.Text = "--Seleccione una Asignatura--"
        Cmbo_Tema.Items.Clear()
        Cmbo_Tema.Text = ""
        Lb_SubTema.Visible = False
        Cmbo_Subtema.Visible = False
        WebBrowser1.DocumentText = LimpiaPagina()
        Lb_P_Asignatura.Text = ""
        Lb_P_Tema.Text = ""
        Lb_P_Subtema.Text = ""
        ' Clearing the subtopic keeps a later "Todas" load from showing the previous subtopic in
        ' Lb_P_Subtema.
        SUBTEMA_elegido = ""

        ContarTodoPracticar()
    End Sub
End Class
