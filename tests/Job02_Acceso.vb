''' <summary>Job 2: login in F1_Acceso with both bank files present, and its refusals.</summary>
Public Class Job02_Acceso
    ''' <summary>
    ''' porEtiqueta tries the same credentials through the architecture label's private Click
    ''' handler, called through Llamar, instead of the login button.
    ''' </summary>
    Private Function Login(usuario As String, clave As String, Optional porEtiqueta As Boolean = False) As F1_Acceso
        Dim acceso As New F1_Acceso()
        acceso.Show()
        acceso.txtUsername.Text = usuario
        acceso.txtPassword.Text = clave
        If porEtiqueta Then
            Llamar(acceso, "Lb_Arquitectura_Click", acceso.Lb_Arquitectura, EventArgs.Empty)
        Else
            acceso.BtnLogin.PerformClick()
        End If
        Return acceso
    End Function

    Private Function Principal() As F2_Main
        ' FirstOrDefault returns Nothing if F2_Main never opens within Esperar's limit of 10, and
        ' the callers check for that with Assert.NotNull or Any.
        Esperar(Function() Application.OpenForms.OfType(Of F2_Main).Any(), 10)
        Return Application.OpenForms.OfType(Of F2_Main).FirstOrDefault()
    End Function

    <Fact>
    Public Sub Candidato_LlegaAlMenuConDatosDelBanco()
        EnHilo(Sub()
                   Preparar()
                   Dim acceso = Login("candidato", "1234")
                   Dim main = Principal()
                   Assert.NotNull(main)
                   Assert.False(acceso.Visible)
                   ' The expected dates, counts and coefficients are those stored in the bank
                   ' files that Preparar sets up, read back after a successful login.
                   Assert.Equal(New Date(2027, 3, 15), CDate(FECHA_EXAMEN))
                   Assert.Equal(New Date(2026, 11, 21).ToShortDateString(), main.Lb_Actu_INGLES.Text)
                   Assert.Equal(New Date(2026, 11, 22).ToShortDateString(), main.Lb_Actu_TECNICA.Text)
                   Assert.Equal("3", main.Lb_BcoJeduceIngles.Text)
                   Assert.Equal("1", main.Lb_Total_Esp.Text)
                   ' The three exam names and their question counts and coefficients come back in
                   ' the order INGLÉS, RRGG, ESPECIALIDAD.
                   Assert.Equal({"INGLÉS", "RRGG", "ESPECIALIDAD"}, {EXAMEN_1, EXAMEN_2, EXAMEN_3})
                   Assert.Equal({3, 2, 2}, {CANTpregEXAMEN_INGLES, CANTpregEXAMEN_RRGG, CANTpregEXAMEN_TECNICA_ESPECIALIDAD})
                   Assert.Equal({3.0, 2.0, 5.0}, {COEFICIENTE_INGLES, COEFICIENTE_RRGG, COEFICIENTE_TECNICA_ESPECIALIDAD})
                   Assert.Equal("Técnico Primero", main.Lb_Grado.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub CamposVaciosYClaveIncorrecta_SeRechazan()
        EnHilo(Sub()
                   Preparar()
                   Assert.Equal("campo requerido!", Login("", "").lblMessage.Text)
                   Assert.Equal("Invalido Usuario/Password!", Login("candidato", "9999").lblMessage.Text)
                   ' The candidate account is not taken through the architecture label.
                   Assert.Equal("Invalido Usuario/Password!", Login("candidato", "1234", True).lblMessage.Text)
                   ' None of the three refused attempts may open the main form.
                   Assert.False(Application.OpenForms.OfType(Of F2_Main).Any())
               End Sub)
    End Sub
End Class
