''' <summary>
''' Jobs 2 and 16 with the download server: a first login in an empty run folder downloads what is
''' missing through Frm_Descarga and reaches F2_Main, each file whole, twice in a row; the dialog
''' with no length, a missing file and no network; a zip that does not come. Needs stubs/web/start.
''' </summary>
Public Class Job16_Descargas
    ''' <summary>Logs in as the candidate in a new F1_Acceso.</summary>
    Private Sub Ingresar()
        Dim acceso As New F1_Acceso()
        acceso.Show()
        acceso.txtUsername.Text = "candidato"
        acceso.txtPassword.Text = "1234"
        acceso.BtnLogin.PerformClick()
    End Sub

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
                       Ingresar()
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

    ''' <summary>Shows one download dialog for FILE_DOWNLOAD 1 into Banco\banco.accdb.</summary>
    Private Sub Descargar(enlace As String)
        FILE_DOWNLOAD = 1 : LINK_BANCO_IR = enlace : DATOS_BD_IR = Environment.CurrentDirectory & "\Banco\banco.accdb"
        Using d As New Frm_Descarga() : d.ShowDialog() : End Using
    End Sub

    <Fact>
    Public Sub Descarga_SinLargoConErrorYSinRed()
        ' A server that sends no length (chunked), as a local listener.
        Dim servidor As New Net.HttpListener()
        servidor.Prefixes.Add("http://127.0.0.1:18765/")
        servidor.Start()
        Dim hilo As New Threading.Thread(Sub()
                                             Dim c = servidor.GetContext()
                                             c.Response.SendChunked = True
                                             c.Response.OutputStream.Write(New Byte(49999) {}, 0, 50000)
                                             c.Response.Close()
                                         End Sub) With {.IsBackground = True}
        hilo.Start()
        EnHilo(Sub()
                   Preparar()
                   Dim textos As New List(Of String)
                   Mensaje("OK", textos, True)
                   Descargar("http://127.0.0.1:18765/banco.accdb")
                   Assert.Empty(textos)
                   Assert.True(UPDATE_DB)
                   Assert.Equal(50000, New FileInfo(DATOS_BD_IR.Replace("\", "/")).Length)
                   ' A file the server does not have: the error is shown and the dialog ends.
                   Descargar("https://downloads.example/.a_Bancos_2026/nada.accdb")
                   Assert.Contains("(404) Not Found", textos.Single())
                   Assert.False(UPDATE_DB)
               End Sub)
        servidor.Stop()
        ' Without a name for the checked host (no network), the dialog says so and ends.
        Dim hosts = File.ReadAllText("/etc/hosts")
        Try
            File.WriteAllText("/etc/hosts", hosts.Replace(" www.google.com", ""))
            EnHilo(Sub()
                       Preparar()
                       Dim textos As New List(Of String)
                       Mensaje("OK", textos, True)
                       Descargar("https://downloads.example/.a_Bancos_2026/2026_Asc_TCO1_IR.accdb")
                       Assert.Equal({"Verique su conexion de Internet"}, textos)
                   End Sub)
        Finally
            File.WriteAllText("/etc/hosts", hosts)
        End Try
    End Sub

    <Fact>
    Public Sub PrimerIngreso_ZipQueNoLlegaSeDescargaOtraVez()
        EnHilo(Sub()
                   Dim dir = Preparar()
                   ' Branch 50, whose image zip the server does not have.
                   File.Move(DATOS_BD_ES.Replace("\", "/"), Path.Combine(dir, "Banco", "2026_Asc_TCO1_TServAdm.accdb"))
                   DBARMA = "50"
                   Dim textos As New List(Of String)
                   Mensaje("OK", textos, True)
                   Ingresar()
                   Assert.True(Esperar(Function() Application.OpenForms.OfType(Of F2_Main).Any(), 30), String.Join(", ", textos))
                   Assert.Contains(textos, Function(t) t.StartsWith("Error al extraer el archivo"))
                   Assert.False(File.Exists(Path.Combine(dir, "Imagen_TServAdm.zip")))
               End Sub)
    End Sub
End Class
