' Loads one question record from a subject's question bank into the editor controls, lets the user
' change its text, correct answer and saved flag, and writes it back with an UPDATE. The row comes
' from LISTA_IDS_PREGUNTAS at index NUMAct and the table from ASIGNATURA_eligida, both set before
' the form opens. The same subject value picks one of two connections on load and again on save.
' RespuestaCorrecta and nuevoNivelPreg carry the chosen letter and flag between the load, the
' radio buttons, the checkbox and the save. Two buttons only put fixed text on the clipboard for
' pasting into the fields.
Imports System.Data.OleDb

Public Class Frm_Editor_Preguntas
    ''' <summary>
    ''' There is one connection per database: TÉCNICA and ESPECIALIDAD use this one, and every other
    ''' subject uses Data_conIR.
    ''' </summary>
    Dim Data_con As New OleDbConnection(CONSTRING & DATOS_BD_ES & JETOLE & PwdKey)
    Dim Data_conIR As New OleDbConnection(CONSTRING & DATOS_BD_IR & JETOLE & PwdKey)
    ''' <summary>
    ''' Holds the correct letter as read from the row or as clicked; it stays Nothing until
    ''' CargarPreguntas reads a row.
    ''' </summary>
    Dim RespuestaCorrecta As String
    ''' <summary>
    ''' Holds 1 when the question is marked as saved and 0 otherwise; it is written to the Nivel
    ''' column.
    ''' </summary>
    Dim nuevoNivelPreg As Integer

    '***************************EDITAR PREGUNTA
    Private Sub Frm_Editor_Preguntas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RTextE_Pregunta.SelectionFont = New Font("Segoe UI", 11, FontStyle.Regular)
        RTextE_Pregunta.ForeColor = Color.FromArgb(47, 100, 115)
        RTextE_Pregunta.Clear()
        RTextE_A.Clear()
        RTextE_B.Clear()
        RTextE_C.Clear()
        RTextE_D.Clear()
        RTextE_E.Clear()
        RTextE_Ref_Traduccion.Clear()
        Txt_Imagen.Clear()
        RB_A.Checked = False
        RB_B.Checked = False
        RB_C.Checked = False
        RB_D.Checked = False
        RB_E.Checked = False

        'Cargar pregunta
        Select Case ASIGNATURA_eligida
            Case "TÉCNICA", "ESPECIALIDAD"
                CargarPreguntas(LISTA_IDS_PREGUNTAS(NUMAct), Data_con)
            Case Else
                CargarPreguntas(LISTA_IDS_PREGUNTAS(NUMAct), Data_conIR)
        End Select
    End Sub

    Private Sub Chk_NivelPreg_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_NivelPreg.CheckedChanged
        If Chk_NivelPreg.Checked = True Then
            Chk_NivelPreg.Text = "Quitar pregunta guardada"
            nuevoNivelPreg = 1
        Else
            nuevoNivelPreg = 0
            Chk_NivelPreg.Text = "Guardar pregunta"
        End If
    End Sub

    Sub CargarPreguntas(ByVal idPreg As String, ByVal conBD As OleDbConnection)
        Try
            If Not conBD.State = ConnectionState.Open Then conBD.Open()

            ' The table name is built from the subject, so each subject has its own Bco_ table;
            ' only the Id goes in as a parameter.
            Using Rs_Pregunta As OleDbCommand = New OleDbCommand _
                ($"SELECT * FROM [Bco_{ASIGNATURA_eligida}] WHERE Id = ?", conBD)
                ' A non-numeric id makes CInt throw here, and the Catch below shows it in an error
                ' box.
                Rs_Pregunta.Parameters.AddWithValue("@Id", CInt(idPreg))

                Using Read_Reg As OleDbDataReader = Rs_Pregunta.ExecuteReader
                    Clipboard.Clear()

                    ' Only the first row is read. If no row matches, the fields stay cleared from
                    ' Load and RespuestaCorrecta stays Nothing.
                    If Read_Reg.Read Then
                        ' Columns are read by position, 1 to 17, in the same order as the SET list
                        ' in ActualizaPregunta, so the table's column order must not change.
                        Cmb_Id_Tpreg.Text = Read_Reg.Item(1).ToString
                        Txt_Id_Libro.Text = Read_Reg.Item(2).ToString
                        RTextE_Pregunta.Text = Read_Reg.Item(3).ToString
                        RTextE_A.Text = Read_Reg.Item(4).ToString
                        RTextE_B.Text = Read_Reg.Item(5).ToString
                        RTextE_C.Text = Read_Reg.Item(6).ToString
                        RTextE_D.Text = Read_Reg.Item(7).ToString
                        RTextE_E.Text = Read_Reg.Item(8).ToString
                        RespuestaCorrecta = Read_Reg.Item(9).ToString
                        Select Case RespuestaCorrecta
                            ' Setting Checked from code does not raise Click, so CambiaColorRBtn
                            ' is called directly to highlight the answer.
                            Case "A" : RB_A.Checked = True : CambiaColorRBtn("A")

                            Case "B" : RB_B.Checked = True : CambiaColorRBtn("B")

                            Case "C" : RB_C.Checked = True : CambiaColorRBtn("C")

                            Case "D" : RB_D.Checked = True : CambiaColorRBtn("D")

                            Case "E" : RB_E.Checked = True : CambiaColorRBtn("E")
                        End Select
                        RTextE_Ref_Traduccion.Text = Read_Reg.Item(10).ToString
                        Txt_Imagen.Text = Read_Reg.Item(11).ToString
                        ' An empty or non-numeric Nivel reads as 0, so the fields below still load.
                        nuevoNivelPreg = CInt(Val(Read_Reg.Item(12).ToString))
                        Chk_NivelPreg.Checked = (nuevoNivelPreg = 1)
                        ' If Checked already had this value, CheckedChanged does not fire, so the
                        ' caption is set here as well.
                        Chk_NivelPreg.Text = If(nuevoNivelPreg = 1, "Quitar pregunta guardada", "Guardar pregunta")

                        Txt_Titulo.Text = Read_Reg.Item(13).ToString
                        Txt_TDesc.Text = Read_Reg.Item(14).ToString
                        Txt_Cap.Text = Read_Reg.Item(15).ToString
                        Txt_Secc.Text = Read_Reg.Item(16).ToString
                        Txt_Parr.Text = Read_Reg.Item(17).ToString
                    End If
                End Using
            End Using

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al cargar pregunta")
        End Try
    End Sub

    ''' <summary>
    ''' Resets all five alternatives to the normal background, then highlights the given letter and
    ''' stores it as the answer. Any other letter leaves all five unhighlighted and
    ''' RespuestaCorrecta unchanged.
    ''' </summary>
    Private Sub CambiaColorRBtn(ByVal letra As String)
        'Pone color FONDO S. W a todas las RTextBox
        RTextE_A.BackColor = Color.LemonChiffon
        RTextE_B.BackColor = Color.LemonChiffon
        RTextE_C.BackColor = Color.LemonChiffon
        RTextE_D.BackColor = Color.LemonChiffon
        RTextE_E.BackColor = Color.LemonChiffon

        Select Case letra
            Case "A" : RTextE_A.BackColor = Color.MistyRose : RespuestaCorrecta = "A"

            Case "B" : RTextE_B.BackColor = Color.MistyRose : RespuestaCorrecta = "B"

            Case "C" : RTextE_C.BackColor = Color.MistyRose : RespuestaCorrecta = "C"

            Case "D" : RTextE_D.BackColor = Color.MistyRose : RespuestaCorrecta = "D"

            Case "E" : RTextE_E.BackColor = Color.MistyRose : RespuestaCorrecta = "E"
        End Select
    End Sub

    Private Sub RBotones_Click(sender As Object, e As EventArgs) Handles RB_A.Click, RB_B.Click, RB_C.Click, RB_D.Click, RB_E.Click
        Dim LetraRespuesta As RadioButton

        LetraRespuesta = DirectCast(sender, RadioButton)
        ' The button's caption is used as the letter, so each caption must be exactly A to E.
        CambiaColorRBtn(LetraRespuesta.Text)
    End Sub

    Private Sub BtnE_Grabar_Click(sender As Object, e As EventArgs) Handles BtnE_Grabar.Click
        Select Case ASIGNATURA_eligida
            Case "TÉCNICA", "ESPECIALIDAD"
                ActualizaPregunta(Data_con)
            Case Else
                ActualizaPregunta(Data_conIR)
        End Select
        ' The form closes after ActualizaPregunta returns, whether the update succeeded or showed
        ' an error.
        Me.Close()
    End Sub

    Private Sub ActualizaPregunta(ByVal conBD As OleDbConnection)
        ' The id is converted before the Try, so a non-numeric id is not handled by its Catch.
        Dim idPreg As Integer = CInt(LISTA_IDS_PREGUNTAS(NUMAct))

        Try
            If Not conBD.State = ConnectionState.Open Then conBD.Open()

            ' OleDb binds ? placeholders by position, not by name, so the AddWithValue calls below
            ' must keep this order, with Id last for the WHERE clause.
            Dim sqlCadena As String = "UPDATE [Bco_" & ASIGNATURA_eligida & "]" &
                " SET Id_Tpreg = ?" &
                ", Id_Libro = ?" &
                ", Pregunta = ?" &
                ", AlternativaA = ?" &
                ", AlternativaB = ?" &
                ", AlternativaC = ?" &
                ", AlternativaD = ?" &
                ", AlternativaE = ?" &
                ", Respuesta = ?" &
                ", Ref = ?" &
                ", OBS = ?" &
                ", Nivel = ?" &
                ", Titulo = ?" &
                ", TDesc = ?" &
                ", Cap = ?" &
                ", Secc = ?" &
                ", Parr = ?" &
                " Where Id = ?"

            Dim Rs_U_Pregunta As OleDbCommand = New OleDbCommand(sqlCadena, conBD)
            With Rs_U_Pregunta.Parameters
                .AddWithValue("@Id_Tpreg", Cmb_Id_Tpreg.Text)
                .AddWithValue("@Id_Libro", Txt_Id_Libro.Text)
                .AddWithValue("@Pregunta", RTextE_Pregunta.Text)
                .AddWithValue("@AlternativaA", RTextE_A.Text)
                .AddWithValue("@AlternativaB", RTextE_B.Text)
                .AddWithValue("@AlternativaC", RTextE_C.Text)
                .AddWithValue("@AlternativaD", RTextE_D.Text)
                .AddWithValue("@AlternativaE", RTextE_E.Text)
                ' Writes an empty string when no row was loaded and no button was clicked.
                .AddWithValue("@Respuesta", If(RespuestaCorrecta, ""))
                .AddWithValue("@Ref", RTextE_Ref_Traduccion.Text)
                .AddWithValue("@OBS", Txt_Imagen.Text)
                .AddWithValue("@Nivel", nuevoNivelPreg)
                .AddWithValue("@Titulo", Txt_Titulo.Text)
                .AddWithValue("@TDesc", Txt_TDesc.Text)
                .AddWithValue("@Cap", Txt_Cap.Text)
                .AddWithValue("@Secc", Txt_Secc.Text)
                .AddWithValue("@Parr", Txt_Parr.Text)
                .AddWithValue("@Id", idPreg)
            End With
            Rs_U_Pregunta.ExecuteNonQuery()

            MsgBox("La Pregunta se actualizó correctamente")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Closes the connection on success or failure, whereas CargarPreguntas leaves it open.
            conBD.Close()
        End Try
    End Sub

    Function SQLText(ByVal cad As String) As String
        ' Doubles each single quote, so it's becomes it''s.
        SQLText = Replace(cad, "'", "''")
    End Function

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        ' With ControlBox off, this button and Actualizar are the only ways out, and nothing is
        ' saved here. The connection that Load opened is closed.
        Data_con.Close() : Data_conIR.Close()
        CerrarDialogo(Me)
    End Sub

    Private Sub Btn_OchoEspacios_Click(sender As Object, e As EventArgs) Handles Btn_OchoEspacios.Click
        ' Clears first, then places eight spaces on the clipboard for pasting as indentation into
        ' a field.
        Clipboard.Clear()
        Clipboard.SetText("        ")
    End Sub

    Private Sub Btn_Add_TxtRespCorr_Click(sender As Object, e As EventArgs) Handles Btn_Add_TxtRespCorr.Click
        Clipboard.Clear()
        ' Places a fixed marker text on the clipboard so it can be pasted next to the correct
        ' alternative.
        Clipboard.SetText(" <-------- Respuesta correcta.")
    End Sub

End Class
