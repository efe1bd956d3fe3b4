''' <summary>
''' Job 13 against the download-server stand-in (stubs/web/start): the tools window's connection
''' check and downloads. Its own class, so its own process: Mono's WinForms synchronization
''' context stays with the first UI thread of a process, and the downloads report through it.
''' </summary>
Public Class Job13_Herramientas
    <Fact>
    Public Sub Herramientas_ConexionParcheEImagenes()
        EnHilo(Sub()
                   Dim dir = Preparar()
                   CARPETA_PARCHE = dir & "\Parche"
                   Directory.CreateDirectory(Path.Combine(dir, "Parche"))
                   ZIP_IMAGEN = dir & "\Imagen_Inf.zip" : LINK_IMAGEN_ZIP = "https://downloads.example/.a_Imagen_2026/Imagen_Inf.zip"
                   Dim textos As New List(Of String)
                   Responder("", textos)
                   Dim visto = False
                   Dim conexion As String = Nothing
                   ' The clicks run from the dialog's Shown event, inside its own loop as a user's would.
                   Dim herr = Entrenador.My.MyProject.Forms.Frm_Herramientas
                   AddHandler herr.Shown, Sub()
                                              conexion = herr.Lb_EstadoConexion.Text
                                              herr.Btn_DescargaOLEDB.PerformClick()
                                              herr.Btn_DescargaImagenes.PerformClick()
                                              visto = True
                                          End Sub
                   Dim main As New F2_Main()
                   main.Show()
                   main.Btn_Configura.PerformClick()
                   Assert.True(visto)
                   Assert.Equal("Acceso a Internet", conexion)
                   Assert.Equal(1024, New FileInfo(Path.Combine(dir, "Parche", "2010_AccessDbEngine_x64.exe")).Length)
                   Assert.Equal({"¿Desea Instalar el parche Ahora?"}, textos)
                   Assert.True(File.Exists(Path.Combine(dir, "Imagen", "ME_001_1.png")))
                   ' A zip the server does not have: the error is shown and the images stay.
                   LINK_IMAGEN_ZIP = "https://downloads.example/.a_Imagen_2026/Imagen_Nada.zip"
                   Dim otra = Entrenador.My.MyProject.Forms.Frm_Herramientas
                   AddHandler otra.Shown, Sub()
                                              otra.Btn_DescargaImagenes.PerformClick()
                                              otra.Close()
                                          End Sub
                   main.Btn_Configura.PerformClick()
                   Assert.Contains("(404) Not Found", textos.Last())
                   Assert.True(File.Exists(Path.Combine(dir, "Imagen", "ME_001_1.png")))
               End Sub)
    End Sub
End Class
