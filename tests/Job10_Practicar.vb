Imports System.Reflection

''' <summary>Jobs 10, 4 and 13's backups: practice, exam date and the saved-question backups.</summary>
Public Class Job10_Practicar
    <Fact>
    Public Sub Practica_CorrectaIncorrectaYSalidaConReporte()
        EnHilo(Sub()
                   Preparar()
                   ' The practice form's subject list is expected to hold RRGG from these two exam
                   ' names, so the selection on the next lines depends on EXAMEN_2 being "RRGG".
                   TPREG_elegida = "1" : EXAMEN_1 = "INGLÉS" : EXAMEN_2 = "RRGG"
                   Dim p = Entrenador.My.MyProject.Forms.Frm_Practicar
                   p.Show()
                   p.Cmbo_Asignatura.SelectedItem = "RRGG"
                   p.Cmbo_Tema.SelectedIndex = 1
                   ' Setting SelectedIndex in code does not raise SelectionChangeCommitted, which
                   ' WinForms fires only on user changes, so the handler that starts the practice
                   ' is invoked by name.
                   Llamar(p, "Cmbo_Tema_SelectionChangeCommitted", p.Cmbo_Tema, EventArgs.Empty)
                   Assert.Equal(3, TOTALPreg)
                   ' Reads the form's private field "respuesta" through reflection on each call,
                   ' because it holds the right letter of whichever question is current.
                   Dim letra = Function() CStr(GetType(Frm_Practicar).GetField("respuesta", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(p))
                   ' Always gives a letter different from the right one: "B" when the answer is
                   ' "A", otherwise "A".
                   Dim otra = Function() If(letra() = "A", "B", "A")
                   Dim mensajes As New List(Of String)
                   ' Each incorrect-answer dialog has its text recorded in order and is then
                   ' closed, so the list can be compared with the expected messages.
                   Al(Function(f) TypeOf f Is Msj_Incorrecto, Sub(f)
                                                                  mensajes.Add(CType(f, Msj_Incorrecto).mensaje.Text)
                                                                  CType(f, Msj_Incorrecto).Btn_RI_Cerrar.PerformClick()
                                                              End Sub, True)
                   Dim guardar = True
                   ' The shared flag guardar decides whether the correct-answer dialog also clicks
                   ' its not-saved picture, which marks the question as saved before the dialog
                   ' closes.
                   Al(Function(f) TypeOf f Is Msj_Correcto, Sub(f)
                                                                Dim c = CType(f, Msj_Correcto)
                                                                If guardar Then Llamar(c, "Pic_NoGuardado_Click", c.Pic_NoGuardado, EventArgs.Empty)
                                                                c.Btn_RC_Cerrar.PerformClick()
                                                            End Sub, True)
                   ' The first question's Id is captured before answering, so the saved mark can
                   ' be checked in Bco_RRGG afterwards.
                   Dim primera = LISTA_IDS_PREGUNTAS(0)
                   Llamar(p, "PreteclaCual", letra())
                   ' Nivel 1 on that row shows that the click in the correct-answer dialog wrote
                   ' the mark to the database.
                   Assert.Equal(1L, Escalar(DATOS_BD_IR, "SELECT Nivel FROM Bco_RRGG WHERE Id = " & primera))
                   ' From here on, correct answers close their dialog without saving the question.
                   guardar = False
                   ' Missed twice, then answered: it counts as incorrect.
                   Llamar(p, "PreteclaCual", otra())
                   Llamar(p, "PreteclaCual", otra())
                   ' Two misses and then the right letter: the question ends as incorrect, so both
                   ' counters read 1, one from each question.
                   Llamar(p, "PreteclaCual", letra())
                   ' One message is recorded per miss, and the second miss gets a different text
                   ' from the first.
                   Assert.Equal({"Inténtalo de nuevo.", " Piensalo bien, no eres para esto."}, mensajes)
                   Assert.Equal({"1", "1"}, {p.LabCorrectas.Text, p.LabIncorrectas.Text})
                   ' Checking the box with an incorrect answer on record brings up the report
                   ' browser.
                   p.Chk_Incorrectas.Checked = True
                   Assert.True(p.WB_Reporte.Visible)
                   ' Help window follows the subject.
                   p.Btn_Achica.PerformClick()
                   ' Single fails unless exactly one help window is open.
                   Dim ayuda = Application.OpenForms.OfType(Of Msj_Ayuda_Achica).Single()
                   Assert.Equal("RRGG 100 preguntas", ayuda.Lb_AsignaturaElegida.Text)
                   ayuda.Close()
                   ' Leaving early writes the report.
                   Dim textos As New List(Of String)
                   ' Message boxes are matched by type name and answered by their text: "No" to
                   ' the "¿Desea ver" prompt, "Yes" to "Ud. no ha", and "OK" to anything else.
                   Al(Function(f) f.GetType().Name = "MessageBoxForm", Sub(f)
                                                                          textos.Add(TextoDe(f))
                                                                          Pulsar(f, If(TextoDe(f).StartsWith("¿Desea ver"), "No", If(TextoDe(f).StartsWith("Ud. no ha"), "Yes", "OK")))
                                                                      End Sub, True)
                   p.Btn_SalirTest.PerformClick()
                   ' ARCHIVO_REPORTE is built with backslashes, and replacing them lets the file
                   ' be read where the path separator is "/".
                   Dim reporte = File.ReadAllText(ARCHIVO_REPORTE.Replace("\", "/"))
                   Assert.Contains("Incorrecta N° 1", reporte)
                   ' "Intento N° 2" matches the second miss on the question that was finally
                   ' answered.
                   Assert.Contains("Intento N° 2", reporte)
                   Assert.False(p.Btn_SalirTest.Visible)
                   ' In the next practice the report of the last one can still be hidden.
                   Llamar(p, "Cmbo_Tema_SelectionChangeCommitted", p.Cmbo_Tema, EventArgs.Empty)
                   p.Chk_Incorrectas.Checked = False
                   Assert.False(p.WB_Reporte.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub FechaExamen_SeGuardaYSeLeeDeNuevo()
        EnHilo(Sub()
                   Preparar()
                   ' The date settings are loaded before F2_Main is created, so the form starts
                   ' from the stored countdown flag of 1.
                   CargaFechaExamen()
                   Dim main As New F2_Main()
                   main.Show()
                   Assert.Equal(1, CUENTAREGRESIVA_VER)
                   Al(Function(f) TypeOf f Is Frm_FechaExamen, Sub(f)
                                                                   Dim fe = CType(f, Frm_FechaExamen)
                                                                   ' Both values are set in the dialog before it
                                                                   ' closes, so the main label has to show the chosen
                                                                   ' date in long format.
                                                                   fe.DTp_FechaExamen.Value = New Date(2027, 5, 20)
                                                                   fe.Chk_CuentaRegresiva.Checked = False
                                                                   fe.Close()
                                                               End Sub)
                   Llamar(main, "Lbl_FechaExamen_DoubleClick", main.Lbl_FechaExamen, EventArgs.Empty)
                   Assert.Equal(Format(New Date(2027, 5, 20), "Long Date"), main.Lbl_FechaExamen.Text)
                   ' The globals are cleared first, so the values read next can only come from
                   ' what the dialog stored, not from memory.
                   FECHA_EXAMEN = "" : CUENTAREGRESIVA_VER = 1
                   CargaFechaExamen()
                   ' Only the date part is compared, so a time of day stored with it does not
                   ' matter.
                   Assert.Equal(New Date(2027, 5, 20), CDate(FECHA_EXAMEN).Date)
                   Assert.Equal(0, CUENTAREGRESIVA_VER)
                   Assert.Equal(25, main.Pnl_CountDown.Height)
               End Sub)
    End Sub

    <Fact>
    Public Sub Respaldo_EscribeJsonYRestaura()
        EnHilo(Sub()
                   Dim dir = Preparar()
                   ' Both backup paths point into the run folder, which the file checks below
                   ' depend on.
                   FILE_BACKUP_IR = dir & "\BcoPersonal_IR.json" : FILE_BACKUP_ES = dir & "\BcoPersonal_ES.json"
                   Dim ir = DATOS_BD_IR
                   ' Marks one question in each bank of the IR database. The accented table name
                   ' has to be quoted.
                   Sql(ir, "UPDATE Bco_RRGG SET Nivel = 1 WHERE Id = 2", "UPDATE ""Bco_INGLÉS"" SET Nivel = 1 WHERE Id = 4")
                   Dim herr As New Frm_Herramientas()
                   herr.Show()
                   Dim textos As New List(Of String)
                   Mensaje("OK", textos, True)
                   herr.Btn_RestPregGuardadas_IR.PerformClick()
                   herr.Btn_RestPregGuardadas_ES.PerformClick()
                   Assert.True(File.Exists(Path.Combine(dir, "BcoPersonal_IR.json")))
                   Assert.False(File.Exists(Path.Combine(dir, "BcoPersonal_ES.json")))
                   ' Only the IR backup file appears, and only one message is recorded for the two
                   ' clicks.
                   Assert.Equal(1, textos.Count)
                   ' A fresh bank gets the marks back, added to the ones it has.
                   Sql(ir, "UPDATE Bco_RRGG SET Nivel = 0", "UPDATE ""Bco_INGLÉS"" SET Nivel = 0", "UPDATE Bco_RRGG SET Nivel = 1 WHERE Id = 3")
                   GestorEstadoGuardadas.ImportarEstadoGuardadasGlobal(DATOS_BD_IR, FILE_BACKUP_IR, CONSTRING & DATOS_BD_IR & JETOLE)
                   Assert.Equal(2L, Escalar(ir, "SELECT COUNT(*) FROM Bco_RRGG WHERE Nivel = 1"))
                   Assert.Equal(1L, Escalar(ir, "SELECT Nivel FROM ""Bco_INGLÉS"" WHERE Id = 4"))
                   ' A backup of the other bank is refused.
                   GestorEstadoGuardadas.ImportarEstadoGuardadasGlobal(DATOS_BD_ES, FILE_BACKUP_IR, CONSTRING & DATOS_BD_ES & JETOLE)
                   Assert.StartsWith("El backup es para", textos.Last())
               End Sub)
    End Sub
End Class
