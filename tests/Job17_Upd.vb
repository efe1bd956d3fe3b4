Imports System.Reflection

''' <summary>Job 17: the updater Upd against the download-server stand-in (stubs/web/start).</summary>
Public Class Job17_Upd
    ''' <summary>
    ''' The updater runs in a folder holding a copy of the program's build output. It has to fetch
    ''' both executables whole and start one of them.
    ''' </summary>
    <Fact>
    Public Sub Actualizador_DescargaAmbasYArranca()
        EnHilo(Sub()
                   Dim dir = Carpeta()
                   Dim salida = Path.Combine(Raiz, "001_Entrenador", "src", "bin", "Debug", "net48")
                   ' The run folder holds the program's build output, as an installed copy does.
                   For Each f In Directory.GetFiles(salida)
                       File.Copy(f, Path.Combine(dir, Path.GetFileName(f)))
                   Next
                   Environment.CurrentDirectory = dir
                   Dim upd As New Global.Upd.Frm_Upd()
                   upd.Show()
                   ' Waits up to 60 seconds for the form to close or to report that it is starting
                   ' one of the executables. The label text is shown on failure.
                   Assert.True(Esperar(Function() upd.IsDisposed OrElse upd.Lb_Mensajes.Text.StartsWith("Iniciando: E_x"), 60), upd.Lb_Mensajes.Text)
                   For Each e In {"E_x86.exe", "E_x64.exe"}
                       ' Each downloaded executable has to match the server's copy in length.
                       Assert.Equal(New FileInfo(Path.Combine(Servidor, ".2026_UpdExe_Asc", e)).Length, New FileInfo(Path.Combine(dir, e)).Length)
                   Next
                   ' The started program still runs (at its licence refusal) a few seconds later.
                   Threading.Thread.Sleep(5000)
                   ' Finds the started process by reading /proc/<id>/cmdline for a command line
                   ' with the run folder's executable path. SingleOrDefault fails if more than one
                   ' process matches.
                   Dim iniciado = Diagnostics.Process.GetProcesses().SingleOrDefault(Function(p) File.Exists($"/proc/{p.Id}/cmdline") AndAlso File.ReadAllText($"/proc/{p.Id}/cmdline").Contains(dir & "/E_x"))
                   Assert.NotNull(iniciado)
                   ' The started program is killed so it does not outlive the test.
                   iniciado.Kill()
               End Sub)
    End Sub

    <Fact>
    Public Sub SinServidor_ArrancaCopiaLocalODaError()
        ' Runs once with no local executable and once with an empty E_x86.exe standing as the
        ' local copy.
        For Each copiaLocal In {False, True}
            EnHilo(Sub()
                       Dim dir = Carpeta()
                       Environment.CurrentDirectory = dir
                       If copiaLocal Then File.WriteAllText(Path.Combine(dir, "E_x86.exe"), "")
                       Dim textos As New List(Of String)
                       Mensaje("OK", textos)
                       Dim upd As New Global.Upd.Frm_Upd()
                       ' A page no server answers stands for the server being down.
                       GetType(Global.Upd.Frm_Upd).GetField("WEB_PAG", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(upd, "https://127.0.0.1:9/")
                       upd.Show()
                       ' The wait's result is not asserted; the checks below tell the two cases
                       ' apart.
                       Esperar(Function() textos.Count > 0 OrElse upd.IsDisposed OrElse upd.Lb_Mensajes.Text.Contains("recuperación"), 30)
                       If copiaLocal Then
                           ' With a local copy, the form either reports recovery or closes, and it
                           ' must show no message at all.
                           Assert.True(upd.Lb_Mensajes.Text.Contains("recuperación") OrElse upd.IsDisposed, upd.Lb_Mensajes.Text & String.Join(",", textos))
                           Assert.Empty(textos)
                       Else
                           ' Without a local copy, exactly one message is expected, and it reports
                           ' no connection and missing files.
                           Assert.StartsWith("No hay conexión y archivos locales faltantes", textos.Single())
                       End If
                   End Sub)
        Next
    End Sub

    <Fact>
    Public Sub DescargaCortada_DejaElProgramaInstalado()
        ' A server that closes the connection a tenth of the way through.
        Dim servidor As New Net.HttpListener()
        servidor.Prefixes.Add("http://127.0.0.1:18766/")
        servidor.Start()
        Dim hilo As New Threading.Thread(Sub()
                                             Dim c = servidor.GetContext()
                                             ' The listener declares 100000 bytes, writes 10000
                                             ' and then aborts, so the client gets a cut-off body.
                                             c.Response.ContentLength64 = 100000
                                             c.Response.OutputStream.Write(New Byte(9999) {}, 0, 10000)
                                             c.Response.Abort()
                                         End Sub) With {.IsBackground = True}
        hilo.Start()
        Dim dir = Carpeta()
        Dim instalado = Path.Combine(dir, "E_x64.exe")
        ' Known contents let the test confirm afterwards that the failed download left the
        ' existing file untouched.
        File.WriteAllText(instalado, "programa instalado")
        Dim fallo As Exception = Nothing
        Using gestor As New Global.Upd.UpdateManager("http://127.0.0.1:18766/", "", "version.txt")
            ' The error callback captures the exception and Wait blocks until the download task
            ' ends, so fallo is set before the asserts run.
            gestor.DownloadSpecificFileAsync(instalado, "http://127.0.0.1:18766/E_x64.exe", Nothing, Nothing, Sub(ex) fallo = ex, Threading.CancellationToken.None).Wait()
        End Using
        servidor.Stop()
        Assert.NotNull(fallo)
        ' The installed file must keep its old contents after the broken download.
        Assert.Equal("programa instalado", File.ReadAllText(instalado))
    End Sub
End Class
