''' <summary>
''' Jobs 2 and 16 with the download server: a first login in an empty run folder downloads what is
''' missing through Frm_Descarga and reaches F2_Main, each file whole, twice in a row. Needs
''' stubs/web/start.
''' </summary>
Public Class Job16_Descargas
    <Fact>
    Public Sub PrimerIngreso_DescargaTodoYLlegaAlMenu()
        For vez = 1 To 2
            EnHilo(Sub()
                       Dim dir = Carpeta()
                       Directory.Delete(Path.Combine(dir, "Banco"))
                       Directory.Delete(Path.Combine(dir, "Reporte"))
                       Environment.CurrentDirectory = dir
                       TIPO_EXAM = "Asc" : DBGRADO = "T1" : DBARMA = "1" : APELLIDOS_NOMBRES = "PRUEBA Juan" : PwdKey = ""
                       CARPETA_REPORTE = dir & "\Reporte" : CARPETA_BANCO = dir & "\Banco" : CARPETA_IMAGEN = dir & "\Imagen" : CARPETA_PARCHE = dir & "\Parche"
                       FILE_UPDATE = dir & "\Upd.exe" : FILE_MANUAL = dir & "\Manual de Usuario del Entrenador.pdf"
                       Dim titulos As New List(Of String)
                       Al(Function(f) TypeOf f Is Frm_Descarga, Sub(f) If Not titulos.Contains(f.Text) Then titulos.Add(f.Text), True)
                       Dim acceso As New F1_Acceso()
                       acceso.Show()
                       acceso.txtUsername.Text = "candidato"
                       acceso.txtPassword.Text = "1234"
                       acceso.BtnLogin.PerformClick()
                       Assert.True(Esperar(Function() Application.OpenForms.OfType(Of F2_Main).Any(), 90), String.Join(", ", titulos))
                       For Each f In {("Banco", ".a_Bancos_2026", "2026_Asc_TCO1_IR.accdb"), ("Banco", ".a_Bancos_2026", "2026_Asc_TCO1_Inf.accdb"), ("", ".a_Actualizar_2026", "Upd.exe"), ("", ".a_Imagen_2026", "Imagen_Inf.zip"), ("", ".a_Actualizar_2026", "Manual de Usuario del Entrenador.pdf")}
                           Assert.Equal(New FileInfo(Path.Combine(Servidor, f.Item2, f.Item3)).Length, New FileInfo(Path.Combine(dir, f.Item1, f.Item3)).Length)
                       Next
                       Assert.True(File.Exists(Path.Combine(dir, "Imagen/RE_001_1.png")))
                       Dim main = Application.OpenForms.OfType(Of F2_Main).Single()
                       Assert.Equal(New Date(2026, 11, 21).ToShortDateString(), main.Lb_Actu_INGLES.Text)
                       Assert.Equal("3", main.Lb_BcoJeduceIngles.Text)
                       Assert.Equal("ESPECIALIDAD", EXAMEN_3)
                   End Sub)
        Next
    End Sub
End Class
