''' <summary>Job 3: the main menu's figures and its About and Dtva windows.</summary>
Public Class Job03_Main
    <Fact>
    Public Sub Main_MuestraDatos_AcercaYDtva()
        ' Main runs inside EnHilo.
        EnHilo(AddressOf Main)
    End Sub

    Private Sub Main()
        ' The globals are set before F2_Main is created, and the assertions below check that its
        ' labels show these values.
        TIPO_EXAM = "Asc" : GRADO = "Técnico Primero" : ARMA = "Infantería" : APELLIDOS_NOMBRES = "PRUEBA Juan"
        ' The date is stored with ToString and expected back with ToShortDateString, so the label
        ' must parse the stored text and reformat it.
        FECHA_ACTU_RRGG = New Date(2026, 11, 20).ToString() : FECHA_ACTU_INGLES = "" : FECHA_ACTU_TECNICA_ESPECIALIDAD = ""
        FECHA_EXAMEN = ""
        CANT_PREG_BCO_JEDUCE_ESP = 1234 : CANT_PREG_BCO_BIBLIO_INGLES = 7
        Dim main As New F2_Main()
        main.Show()
        Assert.Equal("Ascenso 2026", main.Lbl_TipoExamYear.Text)
        Assert.Equal("Técnico Primero", main.Lb_Grado.Text)
        Assert.Equal("Infantería", main.Lb_ArmaEsp.Text)
        Assert.Equal("PRUEBA Juan", main.LblUsername.Text)
        Assert.Equal(New Date(2026, 11, 20).ToShortDateString(), main.Lb_Actu_RRGG.Text)
        ' N0 uses the current culture's group separator, so the expected text is formatted the
        ' same way rather than written out as literal digits.
        Assert.Equal(1234.ToString("N0"), main.Lb_BcoJeduceEsp.Text)
        Assert.Equal("7", main.Lb_Total_Ingles.Text)

        Dim acerca As String = Nothing
        ' The callback reads the developer label and closes the dialog through its own button, so
        ' PerformClick below returns with acerca already set.
        Al(Function(f) TypeOf f Is Frm_Acerca, Sub(f)
                                                   acerca = CType(f, Frm_Acerca).Lb_Desarrollador.Text
                                                   CType(f, Frm_Acerca).Btn_Cerrar.PerformClick()
                                               End Sub)
        main.Btn_Acerca.PerformClick()
        Assert.Equal(DESARROLLADOR, acerca)

        Dim indicador As New List(Of String)
        ' One step a tick, so that the dialog's own loop handles each key as it handles the keyboard's.
        Dim paso = 0
        ' The indicator is recorded before each step. Traced: the start shows "1 de 5", Anterior
        ' wraps to "5 de 5", Siguiente wraps back to "1 de 5", Right gives "2 de 5" and Left gives
        ' "1 de 5", and the fifth callback closes the dialog.
        Al(Function(f) TypeOf f Is Frm_Dtva, Sub(f)
                                                 Dim d = CType(f, Frm_Dtva)
                                                 indicador.Add(d.lblIndicator.Text)
                                                 paso += 1
                                                 Select Case paso
                                                     Case 1 : d.btnAnterior.PerformClick()
                                                     Case 2 : d.btnSiguiente.PerformClick()
                                                     Case 3 : Tecla(d.ActiveControl, Keys.Right)
                                                     Case 4 : Tecla(d.ActiveControl, Keys.Left)
                                                     Case Else : d.Close()
                                                 End Select
                                             End Sub, True)
        main.Btn_Dtva.PerformClick()
        Assert.Equal({"1 de 5", "5 de 5", "1 de 5", "2 de 5", "1 de 5"}, indicador)
        main.Dispose()
    End Sub

    ''' <summary>Posts a key press to a control's window, as the keyboard does.</summary>
    Private Sub Tecla(c As Control, tecla As Keys)
        Dim winforms = GetType(Control).Assembly
        Dim msg = winforms.GetType("System.Windows.Forms.Msg")
        ' PostMessage is a non-public static method of the WinForms assembly's XplatUI type, so it
        ' is found by reflection with its exact parameter types, including the internal Msg enum.
        Dim postear = winforms.GetType("System.Windows.Forms.XplatUI").GetMethod("PostMessage", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic, Nothing, {GetType(IntPtr), msg, GetType(IntPtr), GetType(IntPtr)}, Nothing)
        ' &H100 is the WM_KEYDOWN message, and the key code travels as wParam.
        postear.Invoke(Nothing, {c.Handle, [Enum].ToObject(msg, &H100), New IntPtr(tecla), IntPtr.Zero})
    End Sub

    <Fact>
    Public Sub Salidas_ConfirmanYCarpetaDeReportes()
        EnHilo(Sub()
                   Preparar()
                   Dim main = Entrenador.My.MyProject.Forms.F2_Main
                   main.Show()
                   Dim textos As New List(Of String)
                   ' Answering No to the exit question must leave the main form open, and the
                   ' question text is collected.
                   Mensaje("No", textos)
                   main.Close()
                   Assert.Equal({"¿Está seguro que desea salir del programa?"}, textos)
                   Assert.True(main.Visible)

                   Dim dialogo As String = Nothing
                   ' Any form whose type is named DialogForm counts as the folder dialog. It is
                   ' closed at once, and only its appearance is checked.
                   Al(Function(f) f.GetType().Name = "DialogForm", Sub(f)
                                                                              dialogo = f.GetType().Name
                                                                              f.Close()
                                                                          End Sub)
                   main.Btn_FolderReporte.PerformClick()
                   Assert.NotNull(dialogo)

                   ' Each button hides the main menu. Closing the opened study or practice form
                   ' and answering Yes brings the menu back.
                   For Each boton In {main.Btn_Estudiar, main.Btn_Practicar}
                       boton.PerformClick()
                       Assert.False(main.Visible)
                       Dim abierto = Application.OpenForms.Cast(Of Form).First(Function(f) f.Visible AndAlso (TypeOf f Is Frm_Estudiar OrElse TypeOf f Is Frm_Practicar))
                       Mensaje("Yes", textos)
                       abierto.Close()
                       Assert.True(main.Visible)
                   Next
                   ' Three texts: the exit question plus one question for each of the two
                   ' closings.
                   Assert.Equal(3, textos.Count)
               End Sub)
    End Sub
End Class
