''' <summary>Job 1: F0_Splash reads Econfig.dll, checks the trial date and the licence.</summary>
Public Class Job01_Inicio
    ' The program's own key for the fields of Econfig.dll (F0_Splash).
    Const Clave = "<CLAVE_DE_CIFRADO>"

    ''' <summary>
    ''' Mostrar runs inside EnHilo, and its result is carried out through the captured local visto.
    ''' </summary>
    Private Function Arrancar(config As String) As String
        Dim visto As String = Nothing
        EnHilo(Sub() visto = Mostrar(config))
        Return visto
    End Function

    Private Function Mostrar(config As String) As String
        Dim dir = Carpeta()
        FILE_INI = Path.Combine(dir, "Econfig.dll")
        ' Passing Nothing skips the write, which the missing-file test depends on.
        If config IsNot Nothing Then File.WriteAllText(FILE_INI, config)
        Dim visto As String = Nothing
        ' The callback given to Al records the error dialog's message and presses Aceptar, which
        ' lets Esperar see a non-Nothing text.
        Al(Function(f) TypeOf f Is Win0_Error, Sub(f)
                                                  visto = CType(f, Win0_Error).Lb_Mensaje.Text
                                                  CType(f, Win0_Error).Btn_Aceptar.PerformClick()
                                              End Sub)
        Dim splash As New F0_Splash()
        splash.Show()
        Esperar(Function() visto IsNot Nothing, 10)
        ' After the error, the splash's Timer1 must no longer be running.
        Assert.False(splash.Timer1.Enabled)
        splash.Dispose()
        Return visto
    End Function

    Private Function Config(tinst As String, ultimoDia As Date, Optional mac As String = "00:11:22:33:44:55") As String
        ' Twelve fields, each encrypted on its own and joined with "|". tinst ("MAC" or "USB"),
        ' the last day and the MAC field decide which start-up check fails. The date is written in
        ' the current culture's short format.
        Dim v = {"Asc", "PRUEBA Juan", "123456789", "T1", "1", "LKPRI", "LKVOL", mac, "PC", tinst, ultimoDia.ToShortDateString(), "pwd"}
        Return String.Join("|", v.Select(Function(x) ModEncrypt.EncryptText(x, Clave)))
    End Function

    <Fact>
    Public Sub SinConfig_DiceNoEncontrado()
        Assert.StartsWith("Archivo de configuración no encontrado", Arrancar(Nothing))
    End Sub

    <Fact>
    Public Sub FechaVencida_TerminaPruebaYBorraConfig()
        Assert.Equal("El tiempo de prueba ha terminado", Arrancar(Config("MAC", Date.Today.AddDays(-1))))
        ' An expired trial deletes Econfig.dll, while the USB refusal below leaves it in place.
        Assert.False(File.Exists(FILE_INI))
    End Sub

    <Fact>
    Public Sub Usb_SinLlave_Rechazado()
        Assert.Contains("LLave", Arrancar(Config("USB", Date.Today.AddDays(30))))
        Assert.True(File.Exists(FILE_INI))
    End Sub

    <Fact>
    Public Sub Mac_DeOtraPc_Rechazado()
        Assert.Equal("La Llave para esta PC es incorrecta", Arrancar(Config("MAC", Date.Today.AddDays(30), "NO-ES-ESTA-PC")))
    End Sub
End Class
