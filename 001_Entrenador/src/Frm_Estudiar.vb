' Lets the user browse question banks one question at a time, with the correct alternative marked,
' and mark questions as saved. Choosing a subject, theme and optional subtopic fills
' LISTA_IDS_PREGUNTAS with question Ids, NUMAct indexes that list, and CargarPreguntas reads the
' row and renders it as HTML in WebBrowser1, with a reference or translation page in
' WB_Ref_Traduccion. Two OleDb connections are opened in Load and reused for the life of the form:
' ObtenerConexionPorAsignatura picks one from ASIGNATURA_eligida, and the editor buttons close and
' reopen them around their dialogs. The saved toggles write Nivel 1 or 0 through
' ActualizaNivelPregunta and refresh the counts, and the personal bank lists only rows with Nivel
' = 1. Btn_Reglam loads the developed rows of the current question's book into DGV_1 and renders
' them in a per-row view and a full reading view that can be printed or saved as HTML.
Imports System.Data.OleDb
Imports System.IO
Imports System.Text

Public Class Frm_Estudiar

#Region "VARIABLES GLOBALES"
    ''' <summary>
    ''' Holds the whole question page; CargarPreguntas clears it, writes the head and styles, and
    ''' appends strBodyPrg and the closing tags only after a row is read.
    ''' </summary>
    Public strBuilder As New StringBuilder
    ''' <summary>
    ''' Question text and alternatives for the current question, written by Pregunta_Format and by
    ''' the alternatives loop in CargarPreguntas.
    ''' </summary>
    Public strBodyPrg As New StringBuilder
    ''' <summary>
    ''' Body of the reference or translation pane; it stays empty when the question has no
    ''' reference, so HojaWeb then renders a blank page.
    ''' </summary>
    Public strB_RTrad As New StringBuilder
    ''' <summary>
    ''' Text of every developed row of the current book, shown in WB_ModoLectura.
    ''' </summary>
    Public strB_ModLec As New StringBuilder
    ''' <summary>
    ''' Text of the single DGV_1 row shown in WB_ModoTabla; it is cleared before each row is drawn.
    ''' </summary>
    Public strB_ModTab As New StringBuilder
    ''' <summary>
    ''' Font size of the reference text, one point smaller than Cmb_FontSize, for example "16" gives
    ''' "15". Only CargarPreguntas sets it, and the DGV_1 views reuse whatever value it holds at
    ''' that time.
    ''' </summary>
    Public TraRefSize As String
    ''' <summary>
    ''' Connection to DATOS_BD_ES, used for TÉCNICA and ESPECIALIDAD. It is opened in Load and stays
    ''' open. The editor buttons close it while their dialog is open, and CerrarConexiones disposes
    ''' it when the form closes.
    ''' </summary>
    Private Data_con As New OleDbConnection(CONSTRING & DATOS_BD_ES & JETOLE & PwdKey)
    ''' <summary>
    ''' Connection to DATOS_BD_IR, used for INGLÉS and RRGG, with the same lifetime as Data_con.
    ''' </summary>
    Private Data_conIR As New OleDbConnection(CONSTRING & DATOS_BD_IR & JETOLE & PwdKey)
    ''' <summary>
    ''' Each query method assigns a new command to this field, so it refers only to the most recent
    ''' query.
    ''' </summary>
    Private Data_com As New OleDbCommand
    ''' <summary>
    ''' Letter of the correct alternative read from the row, compared with "A" to "E" while the
    ''' alternatives are drawn.
    ''' </summary>
    Private respuesta As String
    ''' <summary>
    ''' Stays False until Load has filled Cmbo_Asignatura, so any SelectedIndexChanged raised during
    ''' that fill does not load themes.
    ''' </summary>
    Private AsignaturaLLena As Boolean = False
    ''' <summary>
    ''' Nivel the current question should have; ActualizaNivelPregunta writes it only when it
    ''' differs from NIVELPREG.
    ''' </summary>
    Private nuevoNivelPreg As Integer
    ''' <summary>
    ''' SQL fragment passed to ContarPersonal; it is empty when TPREG_elegida is "3", so the counts
    ''' then cover every question type.
    ''' </summary>
    Private FILTRO_Tpreg As String = ""
#End Region

    ''' <summary>
    ''' The subject combo is filled before the connections are opened and before AsignaturaLLena is
    ''' set, and the connections must be open before ContarTodoEstudiar queries them.
    ''' </summary>
    Private Sub Frm_Estudiar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cursor = Cursors.WaitCursor

        ' Places the reference book panel over the form's client area at a fixed size.
        Pnl_BiblioDes.Location = New Point(0, 2)
        Pnl_BiblioDes.Size = New Size(1184, 710)
        Tab_BiblioDes.Size = New Size(1160, 620)
        ' Carga un combo de asignaturas que no esten vacios
        CargaAsignaturaxGrado(Cmbo_Asignatura)
        ' Both connections stay open from here on; only LLenaStrPreguntas checks the state and
        ' reopens a closed one before querying.
        Data_conIR.Open()
        Data_con.Open()

        AsignaturaLLena = True

        ' Starts at the first position of whatever list is loaded later.
        NUMAct = 0

        ' Applies the designer state of Chk_Ref_Traduccion to the split container before anything
        ' is shown.
        VerOcultar_RefTraduccion()

        ' Only the user "admin" gets these three buttons made visible here; for anyone else they
        ' keep their designer state.
        If USERNAME = "admin" Then
            Btn_Editor.Visible = True
            Btn_Exportar.Visible = True
            Btn_Editar_Reg.Visible = True
        End If

        ' TPREG_elegida picks the window title, the type filter and the main-bank counts. For "3"
        ' each label adds both banks, so 100 type-1 English questions plus 40 type-2 ones show
        ' "140". Any other value leaves FILTRO_Tpreg empty and the labels unchanged.
        Select Case TPREG_elegida
            Case "1"
                Text = "Estudiando Banco Altazo               Desarrollador: Mario Torres Vega    900-000-000"
                FILTRO_Tpreg = " AND [Id_Tpreg] = 1"
                Lb_Pr_Ingles.Text = CANT_PREG_BCO_JEDUCE_INGLES.ToString("N0")
                Lb_Pr_RRGG.Text = CANT_PREG_BCO_JEDUCE_RRGG.ToString("N0")
                Lb_Pr_Esp.Text = CANT_PREG_BCO_JEDUCE_ESP.ToString("N0")
                Lb_Total_Principal.Text = (CANT_PREG_BCO_JEDUCE_INGLES + CANT_PREG_BCO_JEDUCE_RRGG + CANT_PREG_BCO_JEDUCE_ESP).ToString("N0")

            Case "2"
                Text = "Estudiando Ref Bibliográfica               Desarrollador: Mario Torres Vega    900-000-000"
                FILTRO_Tpreg = " AND [Id_Tpreg] = 2"
                Lb_Pr_Ingles.Text = CANT_PREG_BCO_BIBLIO_INGLES.ToString("N0")
                Lb_Pr_RRGG.Text = CANT_PREG_BCO_BIBLIO_RRGG.ToString("N0")
                Lb_Pr_Esp.Text = CANT_PREG_BCO_BIBLIO_ESP.ToString("N0")
                Lb_Total_Principal.Text = (CANT_PREG_BCO_BIBLIO_INGLES + CANT_PREG_BCO_BIBLIO_RRGG + CANT_PREG_BCO_BIBLIO_ESP).ToString("N0")

            Case "3"
                Text = "Estudiando Todo               Desarrollador: Mario Torres Vega    900-000-000"
                FILTRO_Tpreg = ""
                Lb_Pr_Ingles.Text = (CANT_PREG_BCO_JEDUCE_INGLES + CANT_PREG_BCO_BIBLIO_INGLES).ToString("N0")
                Lb_Pr_RRGG.Text = (CANT_PREG_BCO_JEDUCE_RRGG + CANT_PREG_BCO_BIBLIO_RRGG).ToString("N0")
                Lb_Pr_Esp.Text = (CANT_PREG_BCO_JEDUCE_ESP + CANT_PREG_BCO_BIBLIO_ESP).ToString("N0")
                Lb_Total_Principal.Text = (CANT_PREG_BCO_JEDUCE_INGLES + CANT_PREG_BCO_BIBLIO_INGLES + CANT_PREG_BCO_JEDUCE_RRGG + CANT_PREG_BCO_BIBLIO_RRGG + CANT_PREG_BCO_JEDUCE_ESP + CANT_PREG_BCO_BIBLIO_ESP).ToString("N0")
        End Select

        ' Turns off the built-in context menu in all three browsers. Copy blocking for WebBrowser1
        ' and WB_Ref_Traduccion is added again after every page load by their DocumentCompleted
        ' handlers.
        WebBrowser1.IsWebBrowserContextMenuEnabled = False
        WB_Ref_Traduccion.IsWebBrowserContextMenuEnabled = False
        WB_ModoLectura.IsWebBrowserContextMenuEnabled = False
        ' Runs after FILTRO_Tpreg is set, because the counts read it.
        ContarTodoEstudiar()

        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Shows the counts ContarPersonal returns for each bank, running ESPECIALIDAD on Data_con and
    ''' INGLÉS and RRGG on Data_conIR. It runs at load and after every Nivel change, so the labels
    ''' follow the saved toggles.
    ''' </summary>
    Public Sub ContarTodoEstudiar()
        Dim TOTAL_PREG_PRINCIPAL_ES As Integer = ContarPersonal(Data_con, "Bco_ESPECIALIDAD", FILTRO_Tpreg)
        Dim TOTAL_PREG_PRINCIPAL_IN As Integer = ContarPersonal(Data_conIR, "Bco_INGLÉS", FILTRO_Tpreg)
        Dim TOTAL_PREG_PRINCIPAL_RR As Integer = ContarPersonal(Data_conIR, "Bco_RRGG", FILTRO_Tpreg)

        Lb_P_Esp.Text = TOTAL_PREG_PRINCIPAL_ES.ToString("N0")
        Lb_P_Ingles.Text = TOTAL_PREG_PRINCIPAL_IN.ToString("N0")
        Lb_P_RRGG.Text = TOTAL_PREG_PRINCIPAL_RR.ToString("N0")
        ' The total is the plain sum of the three counts, for example 10 + 5 + 2 shows "17".
        Lb_Total_Personal.Text = (TOTAL_PREG_PRINCIPAL_ES + TOTAL_PREG_PRINCIPAL_IN + TOTAL_PREG_PRINCIPAL_RR).ToString("N0")

    End Sub

#Region "ASIGNATURA, TEMAS Y LLENAR LOS DGV_1"
    ''' <summary>
    ''' Maps the chosen subject to one of the two open connections, with TÉCNICA sharing Data_con
    ''' with ESPECIALIDAD. Any other value, including an empty one before a subject is chosen,
    ''' throws ArgumentException. Every caller in this form wraps the call in Try and shows the
    ''' message.
    ''' </summary>
    Private Function ObtenerConexionPorAsignatura() As OleDbConnection
        Select Case ASIGNATURA_eligida
            Case "TÉCNICA", "ESPECIALIDAD"
                Return Data_con
            Case "INGLÉS", "RRGG"
                Return Data_conIR
            Case Else
                Throw New ArgumentException($"Asignatura no soportada: {ASIGNATURA_eligida}", "ASIGNATURA_eligida")
        End Select
    End Function
    ''' <summary>
    ''' Ignored until Load finishes. A new subject reloads the theme list, hides the subtopic,
    ''' blanks both panes and disables the lower panel, so navigation waits until a theme is chosen
    ''' again.
    ''' </summary>
    Private Sub Cmbo_Asignatura_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmbo_Asignatura.SelectedIndexChanged
        If AsignaturaLLena = True Then
            LLenaCmboxTema()

            Cmbo_Tema.Text = "--Seleccione un tema--"
            Lb_Subtema.Visible = False
            Cmbo_Subtema.Visible = False

            WebBrowser1.DocumentText = LimpiaPagina()
            WB_Ref_Traduccion.DocumentText = LimpiaPagina()
            DesactivaPanelInferior()
        End If

    End Sub
    Private Sub DesactivaPanelInferior()
        Pnl_Inferior.Enabled = False
        Lb_Restantes.Visible = False
        Lb_numActual.Visible = False
        Lb_total_preguntas.Visible = False
        ProgressBar1.Visible = False
        Btn_Ir_aPregunta.Visible = False
        Txt_Ir_a.Visible = False
        Pic_NoGuardado.Visible = True
        Pic_NoGuardado.Enabled = False
        Pic_Guardado.Enabled = False
        Lb_TemaMostrado.Text = ""
    End Sub
    ''' <summary>
    ''' Within this form, ASIGNATURA_eligida is set only here, from the combo text. Themes come from
    ''' the table "1_Asig_" plus the subject in the matching database. A subject outside the four
    ''' cases leaves Cmbo_Tema as it was.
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
    ''' The last item of Cmbo_Tema means all themes. Any other item becomes Id_Libro as its index
    ''' plus one, so index 2 gives "3", and the item order must match the Id_Libro numbering.
    ''' "Todas" loads questions at once, while a single theme only loads its subtopics and waits for
    ''' Cmbo_Subtema.
    ''' </summary>
    Private Sub Cmbo_Tema_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles Cmbo_Tema.SelectionChangeCommitted
        Dim EtiquetaTemaTodos As Integer = Cmbo_Tema.SelectedIndex

        If EtiquetaTemaTodos = (Cmbo_Tema.Items.Count() - 1) Then
            TEMA_elegido = "Todas"
            Llena_Muestra_Preg_Bco_Estudiar("Bco_" & ASIGNATURA_eligida, TEMA_elegido, "")
            Lb_Subtema.Visible = False
            Cmbo_Subtema.Visible = False
        Else
            TEMA_elegido = CStr(Cmbo_Tema.SelectedIndex + 1)
            Select Case ASIGNATURA_eligida
                Case "ESPECIALIDAD", "TÉCNICA"
                    ' CInt on TPREG_elegida and TEMA_elegido expects both to hold whole numbers at
                    ' this point.
                    CargarCapitulosSubtema(CInt(TPREG_elegida), CInt(TEMA_elegido), DATOS_BD_ES, "Cap", "Bco_" & ASIGNATURA_eligida, Cmbo_Subtema)

                Case "INGLÉS", "RRGG"
                    CargarCapitulosSubtema(CInt(TPREG_elegida), CInt(TEMA_elegido), DATOS_BD_IR, "Cap", "Bco_" & ASIGNATURA_eligida, Cmbo_Subtema)
            End Select
            WebBrowser1.DocumentText = LimpiaPagina()
            WB_Ref_Traduccion.DocumentText = LimpiaPagina()
            Lb_Subtema.Visible = True
            Cmbo_Subtema.Visible = True
            Cmbo_Subtema.Text = "--Seleccione un subtema--"
            Btn_Reglam.Enabled = False
            Lb_TemaMostrado.Text = ""
        End If

    End Sub
    ''' <summary>
    ''' With nothing selected, the subtopic is cleared and no questions load. Otherwise the item
    ''' text is passed on as the Cap value, and "Todas" makes LLenaStrPreguntas take the whole
    ''' theme.
    ''' </summary>
    Private Sub Cmbo_Subtema_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles Cmbo_Subtema.SelectionChangeCommitted
        If Cmbo_Subtema.SelectedItem Is Nothing Then
            SUBTEMA_elegido = String.Empty
            Exit Sub
        End If
        SUBTEMA_elegido = Cmbo_Subtema.SelectedItem.ToString
        Llena_Muestra_Preg_Bco_Estudiar("Bco_" & ASIGNATURA_eligida, TEMA_elegido, SUBTEMA_elegido)

    End Sub
    ''' <summary>
    ''' NUMAct is reset before the list is filled, so the first question of the new list is shown.
    ''' </summary>
    Private Sub Llena_Muestra_Preg_Bco_Estudiar(asig As String, temas As String, subTema As String)
        NUMAct = 0
        LLenaStrPreguntas(asig, temas, subTema)

        If TOTALPreg > 0 Then        ' Verifica si la tabla contiene preguntas o tiene una estructura de campos que se necesita
            RefreshPregEstudiar()

            Gpo_Opciones.Enabled = True
            Lb_TemaMostrado.Visible = True
            Pnl_Inferior.Enabled = True
            Lb_Restantes.Visible = True
            Lb_numActual.Visible = True
            Lb_total_preguntas.Visible = True
            Lb_total_preguntas.Text = TOTALPreg.ToString("N0")
            ProgressBar1.Visible = True
            ' CargarPreguntas sets Value to NUMAct + 1, so the bar runs from 1 to TOTALPreg.
            ProgressBar1.Maximum = TOTALPreg
            Btn_Ir_aPregunta.Visible = True
            Txt_Ir_a.Visible = True
            Pic_NoGuardado.Enabled = True
            Pic_Guardado.Enabled = True
            Btn_Editor.Enabled = True

        Else
            MessageBox.Show("No hay preguntas en este banco," + Chr(13) + "Puede agregarlas Practicando o en la sección Estudiar", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The list is empty now, so nothing may redraw a question from it.
            Gpo_Opciones.Enabled = False
            Lb_total_preguntas.Text = "0"
            DesactivaPanelInferior()

        End If
    End Sub
    ''' <summary>
    ''' Builds an Id-only query for the chosen bank and stores the result in LISTA_IDS_PREGUNTAS and
    ''' TOTALPreg. TPREG_elegida "3" ignores Id_Tpreg and the subtopic, temas "Todas" drops
    ''' Id_Libro, a subTema of "" or "Todas" drops Cap, and the personal bank adds Nivel = 1. For
    ''' example, type "1", theme "3" and subtopic "Cap 2" give WHERE Id_Tpreg = 1 AND Id_Libro = 3
    ''' AND Cap = ?, with "Cap 2" bound to the parameter.
    ''' </summary>
    Private Sub LLenaStrPreguntas(asig As String, temas As String, subTema As String)
        Try
            Dim sqlQuery As String = ""
            Dim TotalRow As Integer = 0

            ' Main bank: every question that matches the type, theme and subtopic.
            If RB_Principal.Checked = True Then
                If TPREG_elegida = "3" Then
                    Select Case temas
                        Case "Todas"
                            sqlQuery = "Select Id FROM " & asig & " ORDER BY Id ASC"
                        Case Else
                            sqlQuery = "Select Id FROM " & asig & " WHERE Id_Libro =" & temas & " ORDER BY Id ASC"
                    End Select
                Else
                    If subTema = "" Then
                        Select Case temas
                            Case "Todas"
                                sqlQuery = "Select Id FROM " & asig & " WHERE Id_Tpreg =" & TPREG_elegida & "  ORDER BY Id ASC"
                            Case Else
                                sqlQuery = "Select Id FROM " & asig & " WHERE Id_Tpreg =" & TPREG_elegida & " AND Id_Libro =" & temas & " ORDER BY Id ASC"
                        End Select
                    Else
                        Select Case subTema
                            Case "Todas"
                                sqlQuery = "Select Id FROM " & asig & " WHERE Id_Tpreg =" & TPREG_elegida & " AND Id_Libro =" & temas & " ORDER BY Id ASC"
                            Case Else
                                sqlQuery = "SELECT Id FROM " & asig & " WHERE Id_Tpreg = " & TPREG_elegida & " AND Id_Libro = " & temas & " AND Cap = ? ORDER BY Id ASC"
                        End Select

                    End If

                End If
            Else
                ' Personal bank: the same branches, restricted to rows whose Nivel is 1.
                If TPREG_elegida = "3" Then
                    Select Case temas
                        Case "Todas"
                            sqlQuery = "Select Id FROM " & asig & " WHERE Nivel =1 ORDER BY Id ASC"
                        Case Else
                            sqlQuery = "Select Id FROM " & asig & " WHERE Id_Libro =" & temas & " AND Nivel =1 ORDER BY Id ASC"
                    End Select
                Else
                    If subTema = "" Then
                        Select Case temas
                            Case "Todas"
                                sqlQuery = "Select Id FROM " & asig & " WHERE Id_Tpreg =" & TPREG_elegida & " AND Nivel =1 ORDER BY Id ASC"
                            Case Else
                                sqlQuery = "Select Id FROM " & asig & " WHERE Id_Tpreg =" & TPREG_elegida & " AND Id_Libro =" & temas & " AND Nivel =1 ORDER BY Id ASC"
                        End Select
                    Else
                        Select Case subTema
                            Case "Todas"
                                sqlQuery = "Select Id FROM " & asig & " WHERE Id_Tpreg =" & TPREG_elegida & " AND Id_Libro = " & temas & " AND Nivel =1 ORDER BY Id ASC"
                            Case Else
                                sqlQuery = "SELECT Id FROM " & asig & " WHERE Id_Tpreg = " & TPREG_elegida & " AND Id_Libro = " & temas & " AND Nivel =1 AND Cap = ? ORDER BY Id ASC"
                        End Select

                    End If

                End If
            End If
            ' Reopens the connection if it was closed, for example by an editor dialog.
            With ObtenerConexionPorAsignatura
                If .State <> ConnectionState.Open Then
                    .Open()
                End If

                Using dt As New DataTable
                    Using da As New OleDb.OleDbDataAdapter(sqlQuery, ObtenerConexionPorAsignatura)
                        ' The parameter is added only when the query text contains exactly "Cap =
                        ' ?", so the query strings above must keep that spacing.
                        If sqlQuery.Contains("Cap = ?") Then
                            da.SelectCommand.Parameters.AddWithValue("@Cap", subTema)
                        End If
                        da.Fill(dt)
                    End Using
                    ' The list is cleared only after Fill succeeds; if the query throws, the Catch
                    ' leaves the previous list and TOTALPreg unchanged.
                    LISTA_IDS_PREGUNTAS.Clear()
                    For Each row As DataRow In dt.Rows
                        LISTA_IDS_PREGUNTAS.Add(row("Id").ToString())
                    Next
                    ' The navigation methods read TOTALPreg as the upper bound of NUMAct.
                    TOTALPreg = LISTA_IDS_PREGUNTAS.Count()
                End Using

            End With

        Catch ex As Exception
            ' The method name is added to the message so the failing step can be identified.
            MsgBox(ex.Message & " LLenaStrPreguntasEstudiar")
        End Try
    End Sub
#End Region

#Region "CARGA PREGUNTAS Y MODIFICA PLANTILLA"
    ''' <summary>
    ''' Reads one row by Id and builds the question page. The head takes its size from Cmb_FontSize
    ''' and its option margins from Chk_SeparaOpc; the body holds the question text, five
    ''' alternatives and the saved state. The reference pane and the position counters are updated
    ''' after the Try, even when no row is found or an error was shown.
    ''' </summary>
    Public Sub CargarPreguntas(idPreg As String)
        Dim Prs_Datos As OleDbDataReader = Nothing
        Try
            Dim stri_Body As String
            Dim stri_REF As String
            Dim jj As Integer
            Dim StrParrRef As String = ""
            ' CInt throws on a non-numeric size; the Catch shows the error and no page is built.
            TraRefSize = CStr((CInt(Cmb_FontSize.Text) - 1))  ' El tamaño de texto de la traducción es menor en un punto al tamaño del texto 
            ' idPreg is an Id taken from LISTA_IDS_PREGUNTAS, concatenated into the query.
            Data_com = New OleDbCommand("Select * from " & "Bco_" & ASIGNATURA_eligida & " where Id =" & idPreg & "", ObtenerConexionPorAsignatura)

            Prs_Datos = Data_com.ExecuteReader

            ' All three builders are cleared so the previous question's text does not carry over.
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
            strBuilder.Append("                   margin-left: 2em;")
            strBuilder.Append("                   text-indent: -2em;")
            strBuilder.Append("                    color: #20444f;")
            strBuilder.Append("                }")
            strBuilder.Append("                p.alternativas {")
            ' Separated options get a 15px margin instead of 5px.
            If Chk_SeparaOpc.Checked = True Then
                strBuilder.Append("                   margin: 15px;")
            Else
                strBuilder.Append("                   margin: 5px;")
            End If
            strBuilder.Append("                   margin-left: 48px;")
            strBuilder.Append("                   text-indent: -52px;")
            strBuilder.Append("                    color: #20444f;")
            strBuilder.Append("                }")
            strBuilder.Append("            </style>")
            strBuilder.Append("        </head>")
            strBuilder.Append("<body>")

            ' When no row matches the Id, WebBrowser1 keeps the previous page, and only the
            ' counters and the reference pane change.
            If Prs_Datos.HasRows Then
                Prs_Datos.Read()

                strBodyPrg.Append("<p class='pregunta'>")
                ' Column 19 is put before the text with ". ", and each line feed becomes a new
                ' pregunta paragraph, so "12" and "Uno\nDos" give "12. Uno</p><p
                ' class='pregunta'>Dos". Pregunta_Format then rewrites those inner paragraph tags.
                stri_Body = Prs_Datos.Item(19).ToString & ". " & Prs_Datos.Item(3).ToString.Replace(vbLf, "</p><p class='pregunta'>")
                Pregunta_Format(stri_Body)
                strBodyPrg.Append("</p>")

                ' Column 9 holds the letter that the loop compares with "A" to "E".
                respuesta = Prs_Datos.Item(9).ToString

                strBodyPrg.Append("<div style='text-indent: 1px; padding-top: 15px; padding-left: 0px;'>")
                ' In horizontal layout, one paragraph holds all five alternatives; in vertical
                ' layout each alternative gets its own paragraph.
                If Chk_Alter_V_H.Checked = True Then strBodyPrg.Append("<p class='alternativas'>")

                ' jj runs 3 to 7. Chr(jj + 62) gives "A" to "E" for the comparison, Chr(jj + 94)
                ' gives the label "a" to "e", and column jj + 1 holds the text. For jj = 5 that is
                ' "C", "c." and column 6.
                For jj = 3 To 7
                    If Chk_Alter_V_H.Checked = False Then strBodyPrg.Append("<p class='alternativas'>")
                    ' In correct-answer-only mode, the other alternatives add nothing but their
                    ' separators, and the extra break from Chk_SeparaOpc is not added.
                    If Chk_SoloRepCorrecta.Checked = True Then
                        If respuesta = Chr(jj + 62) Then
                            strBodyPrg.Append("<input type='radio' name='alter' checked/>&nbsp;" & Chr(jj + 94) & ".&emsp;")
                            stri_Body = Prs_Datos.Item(jj + 1).ToString.Replace(vbLf, "<br>")
                            strBodyPrg.Append(Get_ImageFromDB(stri_Body).ToString)
                        End If
                    Else
                        ' The correct alternative is highlighted in yellow and its radio button is
                        ' checked; the others are unchecked.
                        If respuesta = Chr(jj + 62) Then
                            strBodyPrg.Append("<span style='background-color: yellow;'>")
                            strBodyPrg.Append("<input type='radio' name='alter' checked/>&nbsp;" & Chr(jj + 94) & ".&emsp;")
                            stri_Body = Prs_Datos.Item(jj + 1).ToString.Replace(vbLf, "<br>")
                            strBodyPrg.Append(Get_ImageFromDB(stri_Body).ToString)
                            strBodyPrg.Append("</span>")
                        Else
                            strBodyPrg.Append("<input type='radio' name='alter'/>&nbsp;" & Chr(jj + 94) & ".&emsp;")
                            stri_Body = Prs_Datos.Item(jj + 1).ToString.Replace(vbLf, "<br>")
                            strBodyPrg.Append(Get_ImageFromDB(stri_Body).ToString)
                        End If
                        If Chk_SeparaOpc.Checked = True Then strBodyPrg.Append("<br>")
                    End If

                    ' Horizontal alternatives are spaced with two em spaces; vertical ones end
                    ' with a line break.
                    If Chk_Alter_V_H.Checked = True Then
                        strBodyPrg.Append("&emsp;&emsp;")
                    Else
                        strBodyPrg.Append("<br>")
                    End If

                    If Chk_Alter_V_H.Checked = False Then strBodyPrg.Append("</p>")
                Next
                If Chk_Alter_V_H.Checked = True Then strBodyPrg.Append("</p>")
                strBodyPrg.Append("</div>")

                ' When the subject equals EXAMEN_1, column 10 is shown as a translation. Each
                ' blank line gets a four-space line inserted so it keeps its height, and each line
                ' feed becomes a break inside a white-space: pre span.
                If ASIGNATURA_eligida = EXAMEN_1 Then
                    Chk_Ref_Traduccion.Text = "Traducción"
                    stri_REF = Prs_Datos.Item(10).ToString.Replace(vbLf & vbLf, vbLf & "    " & vbLf)
                    StrParrRef = "<span style='white-space: pre; font-family: Segoe UI; font-size: " & TraRefSize & "px;'>" & stri_REF.Replace(vbLf, "<br/>") & "</span>"
                    strB_RTrad.Append(Get_ImageFromDB(StrParrRef).ToString)
                    Btn_Reglam.Enabled = False
                Else
                    ' For the other subjects, column 10 is a paragraph id, and columns 13 and 14
                    ' are the book code and detail. They are kept in globals that Btn_Reglam_Click
                    ' and Btn_Editar_Reg_Click read later.
                    Chk_Ref_Traduccion.Text = "Texto de Referencia"
                    Btn_Reglam.Enabled = True
                    ID_PARR_REF = Prs_Datos.Item(10).ToString
                    COD_REGLIBRO = Prs_Datos.Item(13).ToString
                    DETALLE_REGLIBRO = Prs_Datos.Item(14).ToString
                    Lb_TemaMostrado.Text = COD_REGLIBRO & " " & DETALLE_REGLIBRO
                    ' An empty paragraph id leaves the reference pane empty, but the book label
                    ' and Btn_Reglam are still set.
                    If ID_PARR_REF.Length > 0 Then
                        StrParrRef = "<pre><span style='font-family: Segoe UI; font-size: " & TraRefSize & "px;'>" & COD_REGLIBRO & " " & DETALLE_REGLIBRO & vbCrLf & Get_Ref_From_CodTitulo(ID_PARR_REF, GetFormatCodigoReglamento(COD_REGLIBRO)) & "</span></pre>"
                        strB_RTrad.Append(Get_ImageFromDB(StrParrRef.Replace(vbLf, "<br>")).ToString)
                    End If
                End If
                ' Nivel 1 marks a question saved to the personal bank. nuevoNivelPreg is reset to
                ' match, so ActualizaNivelPregunta writes only after the toggle changes it. An empty
                ' Nivel reads as 0.
                NIVELPREG = CInt(Val(Prs_Datos.Item(12).ToString))
                nuevoNivelPreg = NIVELPREG
                If NIVELPREG = 1 Then
                    Pic_Guardado.Visible = True
                    Pic_NoGuardado.Visible = False
                    Lb_Msj_Slidebutton.Text = "Guardada"
                Else
                    Pic_Guardado.Visible = False
                    Pic_NoGuardado.Visible = True
                    Lb_Msj_Slidebutton.Text = "No guardada"
                End If

                ' The body is added only after the saved state is known, so the page is written to
                ' the browser once per load.
                strBuilder.Append(strBodyPrg)
                strBuilder.Append("</body>")
                strBuilder.Append("</html>")

                WebBrowser1.DocumentText = strBuilder.ToString()
            End If
        Catch ex As Exception
            MsgBox(ex.Message + " CargaPreguntas")
        Finally
            ' The reader is closed on every path, so the next command on the same open connection
            ' does not start while it is still open.
            If Prs_Datos IsNot Nothing Then Prs_Datos.Close()
        End Try

        ' Positions are shown 1-based; with NUMAct 0 and 25 questions the labels read "1" and "24"
        ' remaining.
        Lb_numActual.Text = (NUMAct + 1).ToString("N0")
        Lb_Restantes.Text = (TOTALPreg - (NUMAct + 1)).ToString("N0")
        Txt_Ir_a.Text = CStr(NUMAct + 1)
        ProgressBar1.Value = NUMAct + 1

        ' Always redrawn, so a question without a reference clears the previous question's text.
        WB_Ref_Traduccion.DocumentText = HojaWeb(strB_RTrad.ToString)
    End Sub
    ''' <summary>
    ''' Copies the string into strBodyPrg one character at a time using 1-based Mid. A pregunta
    ''' paragraph tag gets one nbsp when "( )" follows it, three when a digit 1 to 9 follows, and
    ''' two em spaces otherwise. The text between ««« and »»» is collected as an image path and
    ''' written as an img tag under CARPETA_IMAGEN with IMA_EXT, and "( )" is widened with spaces.
    ''' </summary>
    Private Sub Pregunta_Format(cadena As String)
        Dim strRuta As String
        Dim i As Integer
        Dim imagen As Integer = 0
        strRuta = ""

        For i = 1 To cadena.Length
            ' Mid near the end returns a shorter string, so these comparisons fail there instead
            ' of throwing.
            If Mid(cadena, i, 20) = "<p class='pregunta'>" Then
                If Mid(cadena, i, 23) <> "<p class='pregunta'>( )" And Mid(cadena, i, 21) <> "<p class='pregunta'>1" And Mid(cadena, i, 21) <> "<p class='pregunta'>2" And Mid(cadena, i, 21) <> "<p class='pregunta'>3" And Mid(cadena, i, 21) <> "<p class='pregunta'>4" And Mid(cadena, i, 21) <> "<p class='pregunta'>5" And Mid(cadena, i, 21) <> "<p class='pregunta'>6" And Mid(cadena, i, 21) <> "<p class='pregunta'>7" And Mid(cadena, i, 21) <> "<p class='pregunta'>8" And Mid(cadena, i, 21) <> "<p class='pregunta'>9" Then
                    strBodyPrg.Append("<p class='pregunta'>&emsp;&emsp;")
                Else
                    If Mid(cadena, i, 23) = "<p class='pregunta'>( )" Then
                        strBodyPrg.Append("<p class='pregunta'>&nbsp;")
                    Else
                        strBodyPrg.Append("<p class='pregunta'>&nbsp;&nbsp;&nbsp;")
                    End If
                End If
                ' The tag is 20 characters long, so i now points at the first character after it;
                ' a marker directly after the tag is still handled by the Select below.
                i = i + 20
            End If

            ' After a marker, i points past its three characters, and the character found there is
            ' handled by the code below in the same pass.
            Select Case Mid(cadena, i, 3)
                Case "«««"
                    imagen = 1
                    i = i + 3
                Case "»»»"
                    imagen = 0
                    i = i + 3
                    strBodyPrg.Append(("<img src='file:///" & CARPETA_IMAGEN & "/" & strRuta) + IMA_EXT + "'/>")
                    strRuta = ""
                Case "( )"
                    strBodyPrg.Append("(&nbsp;&nbsp;&nbsp;)")
                    i = i + 3
            End Select

            ' Inside an image marker, characters go to the path and backslashes become forward
            ' slashes; nothing is written to the page until »»» is found.
            If imagen = 1 Then
                If Mid(cadena, i, 1) = "\" Then
                    strRuta = strRuta + "/"
                Else
                    strRuta = strRuta + Mid(cadena, i, 1)
                End If
            Else
                strBodyPrg.Append(Mid(cadena, i, 1))
            End If
        Next i
    End Sub
    Private Function Get_ImageFromDB(cadena As String) As StringBuilder
        Dim resultado As New StringBuilder
        Dim index As Integer = 0

        While index < cadena.Length
            Dim start As Integer = cadena.IndexOf("«««", index)
            If start = -1 Then
                resultado.Append(cadena.Substring(index))
                Exit While
            End If

            If start > index Then
                resultado.Append(cadena.Substring(index, start - index))
            End If

            Dim [end] As Integer = cadena.IndexOf("»»»", start + 3)
            If [end] = -1 Then
                resultado.Append(cadena.Substring(start))
                Exit While
            End If

            Dim imgPath As String = cadena.Substring(start + 3, [end] - start - 3).Replace("\", "/")
            resultado.AppendFormat("<img src='file:///{0}/{1}{2}'/>", CARPETA_IMAGEN, imgPath, IMA_EXT)

            index = [end] + 3
        End While
        Return resultado
    End Function
    ''' <summary>
    ''' Looks up the paragraph by Id_Parr in the table named Tabla, with the id bound as a
    ''' parameter. Columns 3, 4 (only when not empty), 5 and 6 are joined with line breaks. No row,
    ''' or an error, returns an empty string.
    ''' </summary>
    Private Function Get_Ref_From_CodTitulo(idParr As String, Tabla As String) As String
        Dim referencia As String = ""
        Try
            Data_com = New OleDbCommand("Select * from " & Tabla & " WHERE Id_Parr = ?", ObtenerConexionPorAsignatura)
            Data_com.Parameters.AddWithValue("@Id_Parr", idParr)
            Using Prs_Datos As OleDbDataReader = Data_com.ExecuteReader

                If Prs_Datos.HasRows Then
                    Prs_Datos.Read()

                    referencia = Prs_Datos.Item(3).ToString() & vbCrLf
                    If Prs_Datos.Item(4).ToString.Length > 0 Then
                        referencia = referencia & Prs_Datos.Item(4).ToString() & vbCrLf
                    End If
                    referencia = referencia & Prs_Datos.Item(5).ToString() & vbCrLf & Prs_Datos.Item(6).ToString()
                End If
            End Using

        Catch ex As Exception
            MsgBox(ex.Message + " Get_Ref_From_CodTitulo")
            referencia = ""
        End Try
        Get_Ref_From_CodTitulo = referencia
    End Function
#End Region

#Region "ELEGIR B.PPAL O BCO PERSONAL"
    ''' <summary>
    ''' Switching banks raises both radio handlers, one unchecking and one checking, so the reset
    ''' runs twice; each handler highlights and enables only its own panel.
    ''' </summary>
    Private Sub RB_Principal_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Principal.CheckedChanged
        LimpiaCmboSelBcoPrinPer()

        If RB_Principal.Checked = True Then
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

        If RB_Personal.Checked = True Then
            RB_Personal.ForeColor = Color.Yellow
            Pnl_Personal.BorderStyle = BorderStyle.FixedSingle
            Pnl_Personal.Enabled = True

        Else
            RB_Personal.ForeColor = Color.LightGray
            Pnl_Personal.BorderStyle = BorderStyle.None
            Pnl_Personal.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Clears the subject, themes, subtopic and both panes and disables navigation, so a list
    ''' loaded from the other bank cannot be used.
    ''' </summary>
    Private Sub LimpiaCmboSelBcoPrinPer()
        Cmbo_Asignatura.SelectedIndex = -1
        Cmbo_Asignatura.Text = "--Seleccione una Asignatura--"
        Cmbo_Tema.Items.Clear()
        Cmbo_Tema.Text = ""
        Lb_Subtema.Visible = False
        Cmbo_Subtema.Visible = False
        WebBrowser1.DocumentText = LimpiaPagina()
        WB_Ref_Traduccion.DocumentText = LimpiaPagina()
        Lb_TemaMostrado.Text = ""
        DesactivaPanelInferior()

    End Sub
#End Region

#Region "ALTERNATIVA VERTICAL U HORIZONTAL/REF Y TRADUCCION/ALTER F. EN 1 HOJA O SEPARACION (HTML)"
    Private Sub btnAbreviaturas_Click(sender As Object, e As EventArgs) Handles btnAbreviaturas.Click
        Dim formZAbr As New Frm_ZAbreviaturas
        formZAbr.Show()
    End Sub
    ''' <summary>
    ''' Reloads the current question so the new size applies, but only when the total label shows a
    ''' non-empty, non-zero count.
    ''' </summary>
    Private Sub Cmb_FontSize_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_FontSize.SelectedIndexChanged
        If Lb_total_preguntas.Text <> "0" Then
            If Lb_total_preguntas.Text <> "" Then
                ID_PREG_Act_TABLA = CInt(LISTA_IDS_PREGUNTAS(NUMAct))
                CargarPreguntas(CStr(ID_PREG_Act_TABLA))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Panel2Collapsed and Visible are both set, so the reference panel takes no space when hidden.
    ''' </summary>
    Private Sub VerOcultar_RefTraduccion()
        If Chk_Ref_Traduccion.Checked = True Then
            SplitCont_Estudiar.Panel2Collapsed = False
            SplitCont_Estudiar.Panel2.Visible = True
        Else
            SplitCont_Estudiar.Panel2Collapsed = True
            SplitCont_Estudiar.Panel2.Visible = False
        End If
    End Sub
    Private Sub Chk_Ref_Traduccion_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_Ref_Traduccion.CheckedChanged
        VerOcultar_RefTraduccion()
    End Sub
    ''' <summary>
    ''' Reloads the question at NUMAct so the alternatives are drawn again in the chosen mode.
    ''' </summary>
    Private Sub Chk_SoloRepCorrecta_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_SoloRepCorrecta.CheckedChanged
        ID_PREG_Act_TABLA = CInt(LISTA_IDS_PREGUNTAS(NUMAct))
        CargarPreguntas(CStr(ID_PREG_Act_TABLA))
    End Sub
    ''' <summary>
    ''' Horizontal layout does not use separation, so that box is hidden and cleared; clearing it
    ''' raises its own CheckedChanged and can cause a second redraw.
    ''' </summary>
    Private Sub Chk_Alter_V_H_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_Alter_V_H.CheckedChanged
        If Chk_Alter_V_H.Checked = True Then
            Chk_SeparaOpc.Visible = False
            Chk_SeparaOpc.Checked = False
        Else
            Chk_SeparaOpc.Visible = True
        End If
        RefreshPregEstudiar()
    End Sub
    Private Sub Chk_SeparaOpc_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_SeparaOpc.CheckedChanged
        RefreshPregEstudiar()
    End Sub
#End Region

#Region "CARGA REF. BIBLIO DESARROLLADA"
    ''' <summary>
    ''' Turns COD_REGLIBRO into a table name and checks with a new connection string whether that
    ''' table exists in the subject's database. It then fills DGV_1 with the developed rows, formats
    ''' the columns, shows the first row in the table view and builds the reading view. Case Else
    ''' sends INGLÉS, RRGG and any other subject to DATOS_BD_IR.
    ''' </summary>
    Private Sub Btn_Reglam_Click(sender As Object, e As EventArgs) Handles Btn_Reglam.Click
        Dim Reglamento As String = GetFormatCodigoReglamento(COD_REGLIBRO) ' Toma el código del reglamento y lo convierte al nombre de su tabla
        Dim DATABASE_CONSTRING As String
        Dim tabla_existe As Boolean
        Select Case ASIGNATURA_eligida
            Case "TÉCNICA", "ESPECIALIDAD"
                DATABASE_CONSTRING = CONSTRING & DATOS_BD_ES & JETOLE & PwdKey
                tabla_existe = DoesTableExist(Reglamento, DATABASE_CONSTRING)
            Case Else
                DATABASE_CONSTRING = CONSTRING & DATOS_BD_IR & JETOLE & PwdKey
                tabla_existe = DoesTableExist(Reglamento, DATABASE_CONSTRING)
        End Select

        If tabla_existe = False Then
            MsgBox("El Manual/Reg Libro aún no está cargado en la base de datos.")    ' Si no existe el reglamento porque no se ha cargado a la BD.
        Else
            Pnl_BiblioDes.Visible = True
            ' A bound grid's rows cannot be cleared directly, so the DataSource is removed first.
            DGV_1.DataSource = Nothing
            DGV_1.Rows.Clear()
            ' DGV_TituloCol_Asignatura turned generation off; the new fill makes the columns again.
            DGV_1.AutoGenerateColumns = True
            strB_ModTab.Clear()

            ' Formatting is applied before the fill so the new columns get the selection and
            ' colour settings.
            DataGridProperty(DGV_1)
            CargarDGV_1(Reglamento)  ' carga el Reg BIblioDes
            ' With no rows, the column titles are still formatted, but LLenarBiblio_en_ModoLectura
            ' is not called, so the reading view keeps the previous book's text.
            If DGV_1.Rows.Count = 0 Then
                Lb_CodigoRegLibro.Text = $"Bibliografía Desarrollada de {COD_REGLIBRO} {DETALLE_REGLIBRO}"
                MsgBox("El reglamento no contiene bibliografía desarrollada.", vbInformation)
                DGV_TituloCol_Asignatura(DGV_1) ' Da formato a los titúlos visiables.
            Else
                DGV_TituloCol_Asignatura(DGV_1) ' Da formato a los titúlos visiables.
                Lb_CodigoRegLibro.Text = $"Bibliografía Desarrollada de {COD_REGLIBRO} {DETALLE_REGLIBRO}"
                CargarDatosRegistro(0) 'sin este Row.count=0 da error al estar vacio
                If DGV_1.Rows.Count > 0 Then
                    DGV_1.Rows.Item(0).Cells(0).Selected = True
                    DGV_1.Select()
                End If

                LLenarBiblio_en_ModoLectura()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fills DGV_1 with the rows whose RB is 1, in Id order. On an error the DataSource stays
    ''' Nothing, so the caller takes its zero-row branch.
    ''' </summary>
    Private Sub CargarDGV_1(Reglamento As String)
        Try
            Dim sqlQuery As String = ""
            Dim DtBio As New DataTable
            Dim DaBio As OleDb.OleDbDataAdapter
            sqlQuery = "Select * FROM " & Reglamento & " WHERE RB=1 ORDER BY Id ASC"

            DaBio = New OleDb.OleDbDataAdapter(sqlQuery, ObtenerConexionPorAsignatura)
            DaBio.Fill(DtBio)
            DGV_1.DataSource = DtBio

        Catch ex As Exception
            MsgBox("Error, Reglamento no exite")
        End Try
    End Sub
    ''' <summary>
    ''' Up and Down load the neighbouring row before the grid moves its selection. At the top or
    ''' bottom, the index -1 or Rows.Count reaches CargarDatosRegistro, which then draws an empty
    ''' page.
    ''' </summary>
    Private Sub DGV_1_KeyDown(sender As Object, e As KeyEventArgs) Handles DGV_1.KeyDown
        ' A book with no developed rows leaves the grid without a current row.
        If DGV_1.CurrentRow Is Nothing Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Up         ' Registro anterior
                CargarDatosRegistro(DGV_1.CurrentRow.Index - 1)

            Case Keys.Down         ' Siguiente registro
                CargarDatosRegistro(DGV_1.CurrentRow.Index + 1)

            Case Keys.Enter    'Pulsa Botón Enter
                CargarDatosRegistro(DGV_1.CurrentRow.Index)
                ' Handled stops the grid from moving to the next row on Enter.
                e.Handled = True  'cancelamos el evento
        End Select
    End Sub
    Private Sub DGV_1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV_1.CellClick
        MostrarRegistroSeleccionado()
    End Sub
    ''' <summary>
    ''' Redraws the row the click made current; an empty grid shows a message instead.
    ''' </summary>
    Private Sub MostrarRegistroSeleccionado()
        If DGV_1.Rows.Count > 0 Then
            CargarDatosRegistro(DGV_1.CurrentRow.Index)
        Else
            MessageBox.Show("No hay información de tabla!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub
    ''' <summary>
    ''' Builds the chapter, section, paragraph and detail of row i for WB_ModoTabla. An index
    ''' outside 0 to Rows.Count - 1 gives a page with only the empty span.
    ''' </summary>
    Private Sub CargarDatosRegistro(i As Integer)
        Dim RegText As String = "<pre><span style='font-family: Segoe UI; font-size: " & TraRefSize & "px;'><br>"

        If i >= 0 And i < DGV_1.Rows.Count Then
            RegText = RegText & DGV_1.Item("Cap", i).Value.ToString & "<br>" & DGV_1.Item("Secc", i).Value.ToString & "<br>" & "Párrafo " & DGV_1("Parr", i).Value.ToString & "<br>" &
                "----------------------------------------------------------------------------------------------------------<br>" & DGV_1.Item("Detalle", i).Value.ToString
        End If

        RegText = RegText & "</span></pre>"

        strB_ModTab.Clear()
        ' Line breaks become <br> before the image markers are expanded.
        strB_ModTab.Append(Get_ImageFromDB(RegText.Replace(vbCrLf, "<br>")).ToString)

        WB_ModoTabla.DocumentText = HojaWeb(strB_ModTab.ToString)
    End Sub
    Private Sub Btn_OcultaPnlBiblioDes_Click(sender As Object, e As EventArgs) Handles Btn_OcultaPnlBiblioDes.Click
        Pnl_BiblioDes.Visible = False
    End Sub
    ''' <summary>
    ''' Read-only, single full-row selection, with no new-row line and no row headers.
    ''' </summary>
    Public Sub DataGridProperty(dgvLog As DataGridView)
        With dgvLog
            .ReadOnly = True
            .MultiSelect = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .ShowRowErrors = False
            .ShowCellErrors = False
            .AllowUserToAddRows = False
            .AllowUserToResizeColumns = True
            .AllowUserToResizeRows = True
            .RowHeadersVisible = False
            .DefaultCellStyle.SelectionBackColor = Color.SteelBlue
            .AlternatingRowsDefaultCellStyle.BackColor = Color.AliceBlue

        End With
    End Sub
    ''' <summary>
    ''' Turns off column generation and sets each column by name, so every named column must exist
    ''' in the filled table, because Columns returns Nothing for an absent name.
    ''' </summary>
    Public Sub DGV_TituloCol_Asignatura(dgv As DataGridView)
        dgv.AutoGenerateColumns = False

        With dgv
            Dim columna As DataGridViewColumn

            columna = .Columns("Id")
            columna.HeaderText = "N°"
            columna.Visible = True
            columna.Width = 30


            columna = .Columns("Id_Parr")
            columna.Visible = False

            columna = .Columns("RB")
            columna.Visible = False

            columna = .Columns("Cap")
            columna.HeaderText = "Capítulo"
            columna.Width = 290

            columna = .Columns("Secc")
            columna.HeaderText = "Sección"
            columna.Width = 290

            columna = .Columns("Parr")
            columna.HeaderText = "Párrafo"
            columna.Width = 500

            columna = .Columns("Detalle")
            columna.Visible = False

            columna = .Columns("Figura")
            columna.Visible = False
        End With
    End Sub
    ''' <summary>
    ''' Puts every row, in grid order, into one page under a title line with the book code and
    ''' detail, separating rows with a line of equals signs.
    ''' </summary>
    Private Sub LLenarBiblio_en_ModoLectura()
        Dim cont As Integer
        Dim REG_Text As String = "<pre><span style='font-family: Segoe UI; font-size: " & TraRefSize & "px;'>" & "Bibliografía Desarrollada de: " & COD_REGLIBRO & " " & DETALLE_REGLIBRO & "<br>"

        For cont = 0 To (DGV_1.Rows.Count - 1)
            REG_Text = REG_Text & "=====================================================================<br>" &
                DGV_1("Cap", cont).Value.ToString & "<br>" &
                DGV_1("Secc", cont).Value.ToString & "<br>" &
                "Párrafo " & DGV_1("Parr", cont).Value.ToString & "<br><br>" & DGV_1("Detalle", cont).Value.ToString & "<br><br>"

        Next
        REG_Text = REG_Text & "</span></pre>"

        strB_ModLec.Clear()
        strB_ModLec.Append(Get_ImageFromDB(REG_Text.Replace(vbCrLf, "<br>")).ToString)

        WB_ModoLectura.DocumentText = HojaWeb(strB_ModLec.ToString)
    End Sub
    ''' <summary>
    ''' Any error from the print dialog is shown in a message box.
    ''' </summary>
    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        Try
            WB_ModoLectura.ShowPrintDialog()
        Catch ex As Exception
            MessageBox.Show($"Error al abrir el diálogo de impresión: {ex.Message}", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub SaveHtml_Click(sender As Object, e As EventArgs) Handles SaveHtml.Click
        GuardarBiblioComoHTML()
    End Sub
    ''' <summary>
    ''' Rebuilds the same text as the reading view straight from DGV_1. Its local strB_ModLec and
    ''' WB_ModoLectura hide the form's members of those names, so neither the form's builder nor its
    ''' browser is changed. The title ends with a line feed, which still breaks the line inside
    ''' &lt;pre&gt;.
    ''' </summary>
    Private Sub GuardarBiblioComoHTML()
        Dim cont As Integer
        Dim REG_Text As String = "<pre><span style='font-family: Segoe UI; font-size: " & TraRefSize & "px;'>" & "Bibliografía Desarrollada de: " & COD_REGLIBRO & " " & DETALLE_REGLIBRO & vbLf
        Dim strB_ModLec As New StringBuilder
        Dim WB_ModoLectura As String
        Dim paginaHtml As String

        For cont = 0 To (DGV_1.Rows.Count - 1)
            REG_Text = REG_Text & "=====================================================================<br>" &
                DGV_1("Cap", cont).Value.ToString & "<br>" &
                DGV_1("Secc", cont).Value.ToString & "<br>" &
                "Párrafo " & DGV_1("Parr", cont).Value.ToString & "<br><br>" & DGV_1("Detalle", cont).Value.ToString & "<br><br>"

        Next
        REG_Text = REG_Text & "</span></pre>"
        WB_ModoLectura = Get_ImageFromDB(REG_Text.Replace(vbCrLf, "<br>")).ToString

        paginaHtml = HojaWeb(WB_ModoLectura)

        Dim saveDialog As New SaveFileDialog()
        saveDialog.Filter = "Archivo HTML|*.html|Archivo HTM|*.htm"
        saveDialog.Title = "Guardar Bibliografía Desarrollada"
        ' The default name includes the book code, its detail and a timestamp to the second, for
        ' example …_20240101093000.html.
        saveDialog.FileName = $"Bibliografia_Desarrollada_{COD_REGLIBRO}_{DETALLE_REGLIBRO}_{DateTime.Now:yyyyMMddHHmmss}.html"
        saveDialog.DefaultExt = "html"

        ' Ruta inicial: carpeta "Reporte" en el directorio de la aplicación
        Dim appPath As String = Application.StartupPath
        Dim reportPath As String = Path.Combine(appPath, "Reporte")

        ' Crear carpeta "Reporte" si no existe
        If Not Directory.Exists(reportPath) Then
            Directory.CreateDirectory(reportPath)
        End If
        saveDialog.InitialDirectory = reportPath

        If saveDialog.ShowDialog() = DialogResult.OK Then
            Try
                ' Writes the full HojaWeb page as UTF-8; the confirmation and the offer to open
                ' the file appear only after a successful write.
                File.WriteAllText(saveDialog.FileName, paginaHtml, System.Text.Encoding.UTF8)
                MessageBox.Show($"Bibliografía guardada exitosamente.{vbCrLf}{vbCrLf}" &
                            $"Archivo: {saveDialog.FileName}",
                            "Éxito",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information)

                If MessageBox.Show("¿Desea abrir el archivo ahora?",
                               "Confirmar",
                               MessageBoxButtons.YesNo,
                               MessageBoxIcon.Question) = DialogResult.Yes Then
                    ' Process.Start with a file path opens the file in the default program for its
                    ' extension.
                    Process.Start(saveDialog.FileName)
                End If
            Catch ex As Exception
                MessageBox.Show($"Error al guardar el archivo:{vbCrLf}{ex.Message}",
                            "Error",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
            End Try
        End If
    End Sub

#End Region

#Region "GUARDAR, PASAR PREG SIGUIENTE O ANTERIOR"
    ''' <summary>
    ''' The icon flips first, and the new Nivel is written only if it differs from the one loaded.
    ''' </summary>
    Private Sub Pic_NoGuardado_Click(sender As Object, e As EventArgs) Handles Pic_NoGuardado.Click
        Pic_NoGuardado.Visible = False
        Pic_Guardado.Visible = True
        nuevoNivelPreg = 1
        ActualizaNivelPregunta()
        Lb_Msj_Slidebutton.Text = "Guardada"
    End Sub
    ''' <summary>
    ''' Sets the target Nivel to 0; the same write-on-change rule applies.
    ''' </summary>
    Private Sub Pic_Guardado_Click(sender As Object, e As EventArgs) Handles Pic_Guardado.Click
        Pic_Guardado.Visible = False
        Pic_NoGuardado.Visible = True
        nuevoNivelPreg = 0
        ActualizaNivelPregunta()
        Lb_Msj_Slidebutton.Text = "No guardada"
    End Sub
    Private Sub BtnNext_Click(sender As Object, e As EventArgs) Handles BtnNext.Click
        Siguiente()
    End Sub
    Private Sub BtnPrev_Click(sender As Object, e As EventArgs) Handles BtnPrev.Click
        Anterior()
    End Sub
    ''' <summary>
    ''' Moves forward while another question remains. For example, with 10 questions, NUMAct 8
    ''' becomes 9 and the tenth question is shown, and the next press ends the session: it blanks
    ''' both panes and disables the lower panel, the options and the editor and reference buttons.
    ''' </summary>
    Public Sub Siguiente()
        If (NUMAct + 1) < TOTALPreg Then
            If NUMAct < (TOTALPreg - 1) Then
                NUMAct += 1
                BtnNext.Enabled = True
                BtnPrev.Enabled = True
            Else
                BtnNext.Enabled = False
            End If

            RefreshPregEstudiar()
        Else
            MsgBox("llego a la última pregunta")
            DesactivaPanelInferior()
            WebBrowser1.DocumentText = LimpiaPagina()
            WB_Ref_Traduccion.DocumentText = LimpiaPagina()
            Gpo_Opciones.Enabled = False
            Btn_Editor.Enabled = False
            Btn_Reglam.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' On the first question, BtnPrev is disabled and the same question is drawn again.
    ''' </summary>
    Public Sub Anterior()
        If NUMAct > 0 Then
            NUMAct -= 1
            BtnPrev.Enabled = True
            BtnNext.Enabled = True
        Else
            BtnPrev.Enabled = False
        End If

        RefreshPregEstudiar()
    End Sub
    ''' <summary>
    ''' ActualizaNivelPregunta writes nothing unless the target Nivel differs from the loaded one.
    ''' Input from 1 to TOTALPreg becomes a 0-based index, so "3" gives NUMAct 2. Anything else
    ''' resets the box to TOTALPreg.
    ''' </summary>
    Private Sub Btn_Ir_aPregunta_Click(sender As Object, e As EventArgs) Handles Btn_Ir_aPregunta.Click
        Call ActualizaNivelPregunta()
        If Txt_Ir_a.TextLength > 0 Then
            ' CDbl accepts pasted decimals; "2.5" passes the range check, and CInt then rounds it
            ' to the even value 2.
            If IsNumeric(Txt_Ir_a.Text) AndAlso CDbl(Txt_Ir_a.Text) <= TOTALPreg AndAlso CDbl(Txt_Ir_a.Text) >= 1 Then
                NUMAct = CInt(Txt_Ir_a.Text) - 1
                ID_PREG_Act_TABLA = CInt(LISTA_IDS_PREGUNTAS(NUMAct))
                CargarPreguntas(CStr(ID_PREG_Act_TABLA))
                Txt_Ir_a.SelectAll()
            Else
                MsgBox("el número esta fuera de rango")
                Txt_Ir_a.Text = CStr(TOTALPreg)
            End If
        End If
    End Sub
    Private Sub Txt_Ir_a_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Ir_a.KeyPress
        ' Only typed digits and control keys get through; pasted text is checked with IsNumeric
        ' before the CDbl and CInt above.
        e.Handled = Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar)
    End Sub
    Private Sub Txt_Ir_a_MouseDown(sender As Object, e As MouseEventArgs) Handles Txt_Ir_a.MouseDown
        Txt_Ir_a.SelectAll()
    End Sub
    ''' <summary>
    ''' Enter in the box acts like the go button.
    ''' </summary>
    Private Sub Txt_Ir_a_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Ir_a.KeyDown
        Select Case e.KeyData
            Case Keys.Enter
                Btn_Ir_aPregunta.PerformClick()
        End Select
    End Sub
    ''' <summary>
    ''' Runs before MyBase.OnLoad raises Load, so the size fits the screen before Load runs. A
    ''' working area under 715 pixels high or 1200 wide sets that dimension to the screen size, for
    ''' example a width of 1024.
    ''' </summary>
    Protected Overrides Sub OnLoad(e As EventArgs)
        StartPosition = FormStartPosition.CenterScreen


        Dim anchoPantalla As Integer = My.Computer.Screen.WorkingArea.Width
        Dim altoPantalla As Integer = My.Computer.Screen.WorkingArea.Height

        If altoPantalla < 715 Then Height = altoPantalla
        If anchoPantalla < 1200 Then Width = anchoPantalla

        MyBase.OnLoad(e)
    End Sub
#End Region

#Region "AJUSTES DEL NAVEGADOR"
    ''' <summary>
    ''' An empty body that uses HojaWeb's page styles.
    ''' </summary>
    Private Function LimpiaPagina() As String
        Return HojaWeb("")
    End Function
    ''' <summary>
    ''' Wraps a fragment in a fixed page with a 16px body and a beige background; the reference
    ''' fragments set their own size through inline spans.
    ''' </summary>
    Private Function HojaWeb(cad As String) As String

        Dim strB_HojaWeb As New StringBuilder
        strB_HojaWeb.Clear()
        strB_HojaWeb.Append("<!DOCTYPE html>")
        strB_HojaWeb.Append("        <html lang='es'>")
        strB_HojaWeb.Append("        <head>")
        strB_HojaWeb.Append("            <meta charset='UTF-8'>")
        strB_HojaWeb.Append("            <style>")
        strB_HojaWeb.Append("                body {")
        strB_HojaWeb.Append("                    font-family: Segoe UI; color: #20444f;")
        strB_HojaWeb.Append("                    font-size: 16px;")
        strB_HojaWeb.Append("                    background-color: #fcefdc;")
        strB_HojaWeb.Append("                }")
        strB_HojaWeb.Append("            </style>")
        strB_HojaWeb.Append("        </head>")
        strB_HojaWeb.Append("<body>")
        strB_HojaWeb.Append(cad)
        strB_HojaWeb.Append("</body>")
        strB_HojaWeb.Append("</html>")

        Return strB_HojaWeb.ToString

    End Function
    ''' <summary>
    ''' Setting DocumentText replaces the body and its handlers, so the script is injected again
    ''' after every load through InvokeScript on eval.
    ''' </summary>
    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        ' Verificar si el navegador tiene un documento completamente cargado
        If WebBrowser1.Document IsNot Nothing Then
            ' Deshabilitar selección de texto y menú contextual
            ' 1. Bloquear el evento onselectstart para evitar selección de texto
            ' 2. Bloquear el evento oncontextmenu para evitar el menú contextual
            Dim ScriptP As String = "
                document.body.onselectstart = function() { return false; };
                document.body.oncopy = function() { return false; };
                document.body.oncut = function() { return false; };
                document.body.oncontextmenu = function() { return false; };
            "
            WebBrowser1.Document.InvokeScript("eval", New Object() {ScriptP})
        End If
    End Sub
    ''' <summary>
    ''' Ctrl+C is not treated as an input key for the browser, and a message is shown.
    ''' </summary>
    Private Sub WebBrowser1_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles WebBrowser1.PreviewKeyDown
        If e.Control AndAlso e.KeyCode = Keys.C Then
            e.IsInputKey = False
            MsgBox("Copiar está deshabilitado", MsgBoxStyle.Information)
        End If
    End Sub
    ''' <summary>
    ''' Same handlers as WebBrowser1, applied to the reference pane after each load.
    ''' </summary>
    Private Sub WB_Ref_Traduccion_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WB_Ref_Traduccion.DocumentCompleted
        ' Verificar si el navegador tiene un documento completamente cargado
        If WB_Ref_Traduccion.Document IsNot Nothing Then
            ' Deshabilitar selección de texto y menú contextual
            ' 1. Bloquear el evento onselectstart para evitar selección de texto
            ' 2. Bloquear el evento oncontextmenu para evitar el menú contextual
            Dim Script As String = "
                document.body.onselectstart = function() { return false; };
                document.body.oncopy = function() { return false; };
                document.body.oncut = function() { return false; };
                document.body.oncontextmenu = function() { return false; };
            "
            WB_Ref_Traduccion.Document.InvokeScript("eval", New Object() {Script})
        End If
    End Sub
    Private Sub WB_Ref_Traduccion_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles WB_Ref_Traduccion.PreviewKeyDown
        If e.Control AndAlso e.KeyCode = Keys.C Then
            e.IsInputKey = False
            MsgBox("Copiar está deshabilitado", MsgBoxStyle.Information)
        End If
    End Sub
#End Region

#Region "BOTONES Y PLANTILLA PREGUNTAS"
    ''' <summary>
    ''' Does nothing for INGLÉS. Both connections stay closed while the modal book editor is open,
    ''' and they reopen once it returns. DATOS_BD_ACTUAL and TABLA_REF are set first so the editor
    ''' gets the database and table for the current book.
    ''' </summary>
    Private Sub Btn_Editar_Reg_Click(sender As Object, e As EventArgs) Handles Btn_Editar_Reg.Click
        If ASIGNATURA_eligida <> "INGLÉS" Then
            Data_con.Close()
            Data_conIR.Close()

            Select Case ASIGNATURA_eligida
                Case "TÉCNICA", "ESPECIALIDAD"
                    DATOS_BD_ACTUAL = DATOS_BD_ES
                Case "INGLÉS", "RRGG"
                    DATOS_BD_ACTUAL = DATOS_BD_IR
            End Select
            TABLA_REF = GetFormatCodigoReglamento(COD_REGLIBRO)

            Frm_Editor_Reg.ShowDialog()
            Data_conIR.Open()
            Data_con.Open()
        End If
    End Sub
    ''' <summary>
    ''' Closes both connections for the modal question editor, reopens them, and then redraws the
    ''' current question so the edits show.
    ''' </summary>
    Private Sub Btn_Editor_Click(sender As Object, e As EventArgs) Handles Btn_Editor.Click

        Data_con.Close()
        Data_conIR.Close()
        Frm_Editor_Preguntas.ShowDialog()
        Data_conIR.Open()
        Data_con.Open()
        RefreshPregEstudiar()
    End Sub
    ''' <summary>
    ''' Turns the stored Id text into an Integer and back; NUMAct must be a valid index into
    ''' LISTA_IDS_PREGUNTAS.
    ''' </summary>
    Private Sub RefreshPregEstudiar()
        ID_PREG_Act_TABLA = CInt(LISTA_IDS_PREGUNTAS(NUMAct))
        CargarPreguntas(CStr(ID_PREG_Act_TABLA))
    End Sub
#End Region

#Region "ACTUALIZA NIVEL PREGUNTA PASAR A GUARDADA Y CIERRA CONEX."
    ''' <summary>
    ''' Writes Nivel as quoted text to the current Id only when it has changed. NIVELPREG takes the
    ''' new value only after the update succeeds, so after a failure the next toggle or jump tries
    ''' again. The counts are then refreshed.
    ''' </summary>
    Private Sub ActualizaNivelPregunta()
        If nuevoNivelPreg <> NIVELPREG Then
            Try
                Dim SQlCad As String = "UPDATE Bco_" & ASIGNATURA_eligida & " Set Nivel ='" & CStr(nuevoNivelPreg) & "' WHERE Id=" & CStr(ID_PREG_Act_TABLA)

                Data_com = New OleDbCommand(SQlCad, ObtenerConexionPorAsignatura)
                Data_com.ExecuteNonQuery()
                NIVELPREG = nuevoNivelPreg

                ContarTodoEstudiar()

            Catch ex As Exception
                MsgBox(ex.Message + " ActualizaNivelPreguntas")
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Closes and disposes both connections, then forces a collection, waits for finalizers and
    ''' sleeps half a second on the UI thread before the main form is shown.
    ''' </summary>
    Private Sub CerrarConexiones()
        ' Cerrar conexiones de bases de datos
        If Data_con IsNot Nothing Then
            If Data_con.State = ConnectionState.Open Then
                Data_con.Close()
            End If
            Data_con.Dispose()
        End If

        If Data_conIR IsNot Nothing Then
            If Data_conIR.State = ConnectionState.Open Then
                Data_conIR.Close()
            End If
            Data_conIR.Dispose()
        End If

        ' Forzar limpieza inmediata del recolector de basura
        GC.Collect()
        GC.WaitForPendingFinalizers()
        Threading.Thread.Sleep(500)  ' Dale más tiempo a liberar
    End Sub

    ''' <summary>
    ''' The form cannot close while the reference book panel is visible, so the panel must be hidden
    ''' first. A Yes answer releases the connections and shows F2_Main; a No answer cancels the
    ''' close.
    ''' </summary>
    Private Sub Frm_Estudiar_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Pnl_BiblioDes.Visible = False Then
            If MessageBox.Show("¿Desea terminar el estudio ahora?", "Retornar", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' Cerrar conexiones y recursos antes de abrir nueva ventana
                CerrarConexiones()
                F2_Main.Show()
            Else
                e.Cancel = True
            End If
        Else
            e.Cancel = True
        End If
    End Sub
#End Region

End Class
