''' <summary>Jobs 5, 6, 8 and 9: study, developed bibliography and the two editors.</summary>
Public Class Job05_Estudiar
    ''' <summary>
    ''' Preparar resets the bank files first. The default form instance is used, and choosing the
    ''' subject fills Cmbo_Tema.
    ''' </summary>
    Private Function Estudiar(asig As String, Optional usuario As String = "candidato") As Frm_Estudiar
        Preparar()
        TPREG_elegida = "1" : USERNAME = usuario
        Dim est = Entrenador.My.MyProject.Forms.Frm_Estudiar
        est.Show()
        est.Cmbo_Asignatura.SelectedItem = asig
        Return est
    End Function

    Private Sub Tema(est As Frm_Estudiar, indice As Integer)
        est.Cmbo_Tema.SelectedIndex = indice
        ' SelectionChangeCommitted is raised only by a user's choice, not by setting SelectedIndex
        ' in code, so the handler is called by name.
        Llamar(est, "Cmbo_Tema_SelectionChangeCommitted", est.Cmbo_Tema, EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub Estudio_NavegaYGuardaEnBancoPersonal()
        EnHilo(Sub()
                   Dim est = Estudiar("RRGG")
                   ' Index 1 is "Todas", which takes every question of the subject: 3 in the test
                   ' bank.
                   Assert.Equal({"Reglamento 1", "Todas"}, est.Cmbo_Tema.Items.Cast(Of String))
                   Tema(est, 1)
                   Assert.Equal(3, TOTALPreg)
                   Assert.Contains("1. Pregunta RRGG 1", est.strBodyPrg.ToString())
                   Assert.Contains("Texto del párrafo uno", est.strB_RTrad.ToString())
                   est.BtnNext.PerformClick()
                   Assert.Contains("2. Pregunta RRGG 2", est.strBodyPrg.ToString())
                   est.Txt_Ir_a.Text = "3"
                   est.Btn_Ir_aPregunta.PerformClick()
                   Assert.Contains("3. Pregunta RRGG 3", est.strBodyPrg.ToString())
                   Dim textos As New List(Of String)
                   Mensaje("OK", textos)
                   ' 9 is beyond the 3 questions, so the out-of-range message appears and is the
                   ' only text collected so far.
                   est.Txt_Ir_a.Text = "9"
                   est.Btn_Ir_aPregunta.PerformClick()
                   Assert.Equal({"el número esta fuera de rango"}, textos)
                   ' Saving question 3 to the personal bank.
                   Llamar(est, "Pic_NoGuardado_Click", est.Pic_NoGuardado, EventArgs.Empty)
                   ' Saving sets Nivel to 1 for the shown question, Id 3, and unsaving sets it
                   ' back to 0.
                   Assert.Equal(1L, Escalar(DATOS_BD_IR, "SELECT Nivel FROM Bco_RRGG WHERE Id = 3"))
                   ' Unsaved and saved again without moving.
                   Llamar(est, "Pic_Guardado_Click", est.Pic_Guardado, EventArgs.Empty)
                   Assert.Equal(0L, Escalar(DATOS_BD_IR, "SELECT Nivel FROM Bco_RRGG WHERE Id = 3"))
                   Llamar(est, "Pic_NoGuardado_Click", est.Pic_NoGuardado, EventArgs.Empty)
                   ' The personal bank, with the same subject chosen again.
                   est.RB_Personal.Checked = True
                   est.Cmbo_Asignatura.SelectedItem = "RRGG"
                   Tema(est, 1)
                   ' The Id list may be longer than the count, so only its first TOTALPreg entries
                   ' are compared. Only Id 3 is in the personal bank.
                   Assert.Equal({"3"}, LISTA_IDS_PREGUNTAS.Take(TOTALPreg))
                   ' The end of the list.
                   Mensaje("OK", textos)
                   ' Next on the only question reports the end of the list.
                   est.BtnNext.PerformClick()
                   Assert.Equal("llego a la última pregunta", textos.Last())
                   ' Its only question unsaved, the personal bank is empty: no option redraws.
                   Tema(est, 1)
                   Llamar(est, "Pic_Guardado_Click", est.Pic_Guardado, EventArgs.Empty)
                   Mensaje("OK", textos)
                   Tema(est, 1)
                   ' Once its one question is unsaved, choosing the topic again finds the personal
                   ' bank empty and disables the correct-answer-only box.
                   Assert.StartsWith("No hay preguntas en este banco", textos.Last())
                   Assert.False(est.Chk_SoloRepCorrecta.Enabled)
                   ' Mod wraps the font size back to the first entry after the last one.
                   est.Cmb_FontSize.SelectedIndex = (est.Cmb_FontSize.SelectedIndex + 1) Mod est.Cmb_FontSize.Items.Count
               End Sub)
    End Sub

    <Fact>
    Public Sub Bibliografia_SubtemaYTablaDelLibro()
        EnHilo(Sub()
                   Dim est = Estudiar("ESPECIALIDAD")
                   Tema(est, 0)
                   Assert.Equal({"I", "II", "Todas"}, est.Cmbo_Subtema.Items.Cast(Of String))
                   est.Cmbo_Subtema.SelectedItem = "II"
                   Llamar(est, "Cmbo_Subtema_SelectionChangeCommitted", est.Cmbo_Subtema, EventArgs.Empty)
                   Assert.Equal(1, TOTALPreg)
                   ' Pressed twice, with the panel closed in between: the rows both times.
                   For vez = 1 To 2
                       est.Btn_Reglam.PerformClick()
                       Assert.Equal(2, est.DGV_1.Rows.Count)
                       Assert.Contains("Manual párrafo dos", est.strB_ModLec.ToString())
                       If vez = 1 Then Llamar(est, "Btn_OcultaPnlBiblioDes_Click", est.Btn_OcultaPnlBiblioDes, EventArgs.Empty)
                   Next
                   ' Save as HTML, through the save dialog.
                   Dim html = Path.Combine(Environment.CurrentDirectory, "Reporte", "biblio.html")
                   Al(Function(f) f.GetType().Name = "DialogForm", Sub(f)
                                                                      ' The file name goes into the save dialog's editable
                                                                      ' combo, found as the one with DropDown style,
                                                                      ' before Save is pressed.
                                                                      Todos(f).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = html
                                                                      Pulsar(f, "Save")
                                                                  End Sub)
                   Dim textos As New List(Of String)
                   Mensaje("No", textos, True)
                   Llamar(est, "SaveHtml_Click", est.SaveHtml, EventArgs.Empty)
                   ' The saved HTML must contain the book's first paragraph.
                   Assert.Contains("Manual párrafo uno", File.ReadAllText(html))
                   ' A book with no developed rows: the grid's keys do nothing.
                   Sql(DATOS_BD_ES, "UPDATE ME_001 SET RB = 0")
                   est.Btn_Reglam.PerformClick()
                   Assert.Contains("El reglamento no contiene bibliografía desarrollada.", textos)
                   Llamar(est, "DGV_1_KeyDown", est.DGV_1, New KeyEventArgs(Keys.Down))
                   ' A book whose table is not in the file.
                   Sql(DATOS_BD_ES, "DROP TABLE ME_001")
                   est.Btn_Reglam.PerformClick()
                   Assert.Contains("El Manual/Reg Libro aún no está cargado en la base de datos.", textos)
               End Sub)
    End Sub

    <Fact>
    Public Sub Editores_CarganYGraban()
        EnHilo(Sub()
                   ' The admin user is used, and topic 1 ("Todas") is shown before the editors
                   ' open.
                   Dim est = Estudiar("RRGG", "admin")
                   Tema(est, 1)
                   Dim textos As New List(Of String)
                   Mensaje("OK", textos, True)
                   ' A question with no level still loads whole, and its book data is saved back.
                   Sql(DATOS_BD_IR, "UPDATE Bco_RRGG SET Nivel = NULL WHERE Id = 1")
                   Al(Function(f) TypeOf f Is Frm_Editor_Preguntas, Sub(f)
                                                                        Dim ed = CType(f, Frm_Editor_Preguntas)
                                                                        Assert.Equal("Reglamento uno", ed.Txt_TDesc.Text)
                                                                        Assert.Equal("Pregunta RRGG 1", ed.RTextE_Pregunta.Text)
                                                                        ed.RTextE_Pregunta.Text = "Pregunta cambiada"
                                                                        ed.BtnE_Grabar.PerformClick()
                                                                    End Sub)
                   est.Btn_Editor.PerformClick()
                   Assert.Equal("Pregunta cambiada", Escalar(DATOS_BD_IR, "SELECT Pregunta FROM Bco_RRGG WHERE Id = 1"))
                   Assert.Equal("Reglamento uno", Escalar(DATOS_BD_IR, "SELECT TDesc FROM Bco_RRGG WHERE Id = 1"))
                   ' After saving, the study view shows the changed question without choosing the
                   ' topic again.
                   Assert.Contains("Pregunta cambiada", est.strBodyPrg.ToString())

                   Dim vistos As New List(Of String)
                   ' The register editor opens on paragraph P1, and Siguiente moves to P2. Going
                   ' to record 0 is refused and leaves P2 shown, so the new detail lands on
                   ' RE_001's row with Id 2.
                   Al(Function(f) TypeOf f Is Frm_Editor_Reg, Sub(f)
                                                                  Dim ed = CType(f, Frm_Editor_Reg)
                                                                  vistos.Add(ed.Txt_Id_Parr.Text)
                                                                  ed.Btn_Siguiente.PerformClick()
                                                                  vistos.Add(ed.Txt_Id_Parr.Text)
                                                                  ' Record 0 is out of range; the record shown stays the one saved.
                                                                  ed.Txt_Ir_a.Text = "0"
                                                                  ed.Btn_Ir_aRegistro.PerformClick()
                                                                  ed.Txt_Detalle.Text = "Detalle nuevo"
                                                                  ed.Btn_Grabar_Ref.PerformClick()
                                                                  ed.Close()
                                                              End Sub)
                   est.Btn_Editar_Reg.PerformClick()
                   Assert.Equal({"P1", "P2"}, vistos)
                   Assert.Contains("el número esta fuera de rango", textos)
                   Assert.Equal("Detalle nuevo", Escalar(DATOS_BD_IR, "SELECT Detalle FROM RE_001 WHERE Id = 2"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Filtros_Tipo3YSubtemaTodas()
        EnHilo(Sub()
                   Dim est = Estudiar("INGLÉS")
                   ' EXAMEN_1 is set to the subject's name so the form treats INGLÉS as the
                   ' English exam and shows the translation text.
                   EXAMEN_1 = "INGLÉS"
                   Tema(est, 0)
                   est.Cmbo_Subtema.SelectedItem = "Todas"
                   Llamar(est, "Cmbo_Subtema_SelectionChangeCommitted", est.Cmbo_Subtema, EventArgs.Empty)
                   ' Subtopic "Todas" takes all 3 questions of topic 0.
                   Assert.Equal(3, TOTALPreg)
                   ' INGLÉS shows the translation.
                   Assert.Contains("P1", est.strB_RTrad.ToString())
                   ' With TPREG_elegida "3", topic index 2 holds 4 questions in the test bank.
                   TPREG_elegida = "3"
                   Tema(est, 2)
                   Assert.Equal(4, TOTALPreg)
               End Sub)
    End Sub
End Class
