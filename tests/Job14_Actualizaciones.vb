''' <summary>
''' Jobs 14 and 15 against the download-server stand-in (stubs/web/start): the bank update and the
''' program update, which the licence server refuses.
''' </summary>
Public Class Job14_Actualizaciones
    ''' <summary>The main menu over small banks, with its prompts answered with the NA na.</summary>
    Private Function Principal(na As String, textos As List(Of String)) As F2_Main
        Preparar()
        Dim main As New F2_Main()
        main.Show()
        Responder(na, textos)
        Return main
    End Function

    <Fact>
    Public Sub ActualizarBancos_LicenciaRechazada()
        EnHilo(Sub()
                   Dim textos As New List(Of String)
                   Dim main = Principal("123456789", textos)
                   main.Btn_Desc_RRGG_Ingles.PerformClick()
                   main.Btn_Desc_Esp.PerformClick()
                   Assert.Equal(2, textos.Where(Function(t) t.StartsWith("Esta copia del ENTRENADOR no tiene licencia valida")).Count())
                   Assert.False(File.Exists(Path.Combine(Environment.CurrentDirectory, "Econfig.dll")))
               End Sub)
        EnHilo(Sub()
                   Dim textos As New List(Of String)
                   Principal("12", textos).Btn_Desc_RRGG_Ingles.PerformClick()
                   Assert.Equal("NA incorrecto, verifique sus datos", textos.Last())
               End Sub)
    End Sub

    <Fact>
    Public Sub ActualizarPrograma_NuevaVersionYLicenciaRechazada()
        EnHilo(Sub()
                   Dim textos As New List(Of String)
                   Dim main = Principal("123456789", textos)
                   ' Three checks in one session: each one answers at once.
                   For vez = 1 To 3
                       textos.Clear()
                       Dim reloj = Diagnostics.Stopwatch.StartNew()
                       main.Btn_ActualizaEntrenador.PerformClick()
                       Assert.InRange(reloj.Elapsed.TotalSeconds, 0, 10)
                       Assert.StartsWith("Hay una nueva versión disponible", textos(0))
                       Assert.StartsWith("Esta copia del ENTRENADOR no tiene licencia valida", textos.Last())
                   Next
               End Sub)
    End Sub
End Class
