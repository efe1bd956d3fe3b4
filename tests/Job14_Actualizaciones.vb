''' <summary>
''' Jobs 14 and 15 against the download-server stand-in (stubs/web/start): the bank update and the
''' program update, which the licence server refuses.
''' </summary>
Public Class Job14_Actualizaciones
    <Fact>
    Public Sub ActualizarBancos_LicenciaRechazada()
        EnHilo(Sub()
                   Preparar()
                   Dim main As New F2_Main()
                   main.Show()
                   Dim textos As New List(Of String)
                   Responder("123456789", textos)
                   main.Btn_Desc_RRGG_Ingles.PerformClick()
                   main.Btn_Desc_Esp.PerformClick()
                   Assert.Equal(2, textos.Where(Function(t) t.StartsWith("Esta copia del ENTRENADOR no tiene licencia valida")).Count())
                   Assert.False(File.Exists(FILE_INI))
               End Sub)
        EnHilo(Sub()
                   Preparar()
                   Dim main As New F2_Main()
                   main.Show()
                   Dim textos As New List(Of String)
                   Responder("12", textos)
                   main.Btn_Desc_RRGG_Ingles.PerformClick()
                   Assert.Equal("NA incorrecto, verifique sus datos", textos.Last())
               End Sub)
    End Sub

    <Fact>
    Public Sub ActualizarPrograma_NuevaVersionYLicenciaRechazada()
        EnHilo(Sub()
                   Preparar()
                   Dim main As New F2_Main()
                   main.Show()
                   Dim textos As New List(Of String)
                   Responder("123456789", textos)
                   main.Btn_ActualizaEntrenador.PerformClick()
                   Assert.StartsWith("Hay una nueva versión disponible", textos(0))
                   Assert.StartsWith("Esta copia del ENTRENADOR no tiene licencia valida", textos.Last())
               End Sub)
    End Sub
End Class
