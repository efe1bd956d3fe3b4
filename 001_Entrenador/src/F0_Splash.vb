' Runs the startup checks and then the splash progress before opening the access form. On load it
' refuses a second running copy, reads the configuration file as encrypted fields separated by
' "|", and decrypts each field into ModVarGen globals. It then checks a trial expiry date and
' validates the licence either with a ModKeyUsb18 key check or with the machine's MAC address. A
' failed check sets ModVarGen.MENSAJES before showing Win0_Error, which displays that text. Only a
' passed check enables Timer1, which fills the progress bar and then shows F1_Acceso.
Imports System.IO

Public Class F0_Splash
    Dim seg As New ModKeyUsb18
    Private Sub Frm_Splash_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            'Asignar la clave de encriptacion
            Dim pwdkey As String = "<CLAVE_DE_CIFRADO>"

            'Verificar que el programa sea unico
            Dim processName As String = Process.GetCurrentProcess().ProcessName
            ' GetProcessesByName also returns the current process, so a count above 1 means
            ' another process with the same name is already running.
            If (Process.GetProcessesByName(processName).Length > 1) Then
                MsgBox("El Programa ya está en ejecución, minimice las ventanas.", MsgBoxStyle.OkOnly, "Entrenador")
                Application.Exit()
                Exit Sub
            End If

            ' Verificar que exista el archivo INI
            If (File.Exists(ModVarGen.FILE_INI)) Then
                'Verificar que el tamaño de archivo ini sea mayor a cero
                Dim f As New FileInfo(ModVarGen.FILE_INI)
                If (f.Length > 0) Then
                    'Leemos los parametros del archivo ini
                    Dim str As String = System.IO.File.ReadAllText(ModVarGen.FILE_INI)
                    ' Fields are read by position from 0 to 11. A file with fewer than twelve
                    ' segments raises an index error, which the Catch below reports as a startup
                    ' error.
                    Dim s() As String = str.Split("|"c)
                    'desencriptamos la información del archivo ini
                    ModVarGen.TIPO_EXAM = ModEncrypt.DecryptText(s(0), pwdkey)
                    ModVarGen.APELLIDOS_NOMBRES = ModEncrypt.DecryptText(s(1), pwdkey)
                    ModVarGen.NUMERO_ADMTVO = ModEncrypt.DecryptText(s(2), pwdkey)
                    ModVarGen.DBGRADO = ModEncrypt.DecryptText(s(3), pwdkey)
                    ModVarGen.DBARMA = ModEncrypt.DecryptText(s(4), pwdkey)
                    ModVarGen.LKPRI = ModEncrypt.DecryptText(s(5), pwdkey)
                    ModVarGen.LKVOL = ModEncrypt.DecryptText(s(6), pwdkey)
                    ModVarGen.LKMAC = ModEncrypt.DecryptText(s(7), pwdkey)
                    ModVarGen.NOMPC = ModEncrypt.DecryptText(s(8), pwdkey)
                    ModVarGen.TINST = ModEncrypt.DecryptText(s(9), pwdkey)
                    ' Segment 11 holds the stored key for ModVarGen.PwdKey. Segment 10 is
                    ' decrypted separately below as the expiry date.
                    ModVarGen.PwdKey = ModEncrypt.DecryptText(s(11), pwdkey)
                    'Verificar el tiempo de prueba del programa
                    If Date.Compare(CDate(Date.Now.ToShortDateString()), CDate(ModEncrypt.DecryptText(s(10), pwdkey))) > 0 Then
                        ' Deleting the file makes every later launch take the "configuration not
                        ' found" branch.
                        IO.File.Delete(ModVarGen.FILE_INI)
                        ModVarGen.MENSAJES = "El tiempo de prueba ha terminado"
                        Win0_Error.ShowDialog()
                        Me.Close()
                        Application.Exit()
                    End If
                    'Verificar la Licencia según instalión....
                    Select Case ModVarGen.TINST

                        ' The primary id stored in LKPRI is tried first, and the volume value in
                        ' LKVOL is tried only if that fails. Either success starts the splash
                        ' timer.
                        Case "USB"
                            If seg.LeraLLaveIdPrimario(ModVarGen.LKPRI) = False Then
                                If seg.LeraLLave(ModVarGen.LKVOL) = False Then
                                    ' The key object supplies its own failure text for Win0_Error.
                                    ModVarGen.MENSAJES = seg.MensajedeError
                                    Win0_Error.ShowDialog()
                                    Me.Close()
                                    Application.Exit()
                                Else
                                    Timer1.Enabled = True
                                End If
                            Else
                                Timer1.Enabled = True
                            End If

                        Case "MAC"
                            Dim mac As String
                            'obtener mac address
                            mac = Me.getMacAddress()
                            ' This is an exact, case-sensitive string match against the decrypted
                            ' LKMAC. Any difference in format counts as a wrong key.
                            If mac = ModVarGen.LKMAC Then
                                Timer1.Enabled = True
                            Else
                                ModVarGen.MENSAJES = "La Llave para esta PC es incorrecta"
                                Win0_Error.ShowDialog()
                                Me.Close()
                                Application.Exit()
                            End If

                        ' Any TINST value other than "USB" or "MAC" is treated as a damaged file.
                        Case Else
                            MsgBox("Archivo de configuración está dañado, solicite reemplazo")
                            Me.Close()
                            Application.Exit()
                    End Select
                    ' Both labels keep their designer text, and the year and the assembly version
                    ' are appended to it.
                    Me.Lbl_Titulo.Text += "2026"
                    Me.Lbl_version.Text += Application.ProductVersion
                Else
                    ModVarGen.MENSAJES = "El archivo de configuración esta corrupto"
                    Win0_Error.ShowDialog()
                    Me.Close()
                    Application.Exit()
                End If
            Else
                ModVarGen.MENSAJES = "Archivo de configuración no encontrado," & vbCrLf & "sí tiene una licencia valida, descargue ahora."
                Win0_Error.ShowDialog()
                Me.Close()
                Application.Exit()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error de Inicio")
            Application.Exit()
        End Try
    End Sub
    '*************************************************************************
    '****   Eventos del motor principal
    '*************************************************************************
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Each tick adds 2, so from an even starting value the bar hits each even threshold below
        ' exactly once.
        Me.ProgressBar1.Value += 2
        If Me.ProgressBar1.Value = 10 Then
            Me.Lbl_mensajes.Text = "Cargando la Base de datos.."
        End If
        If Me.ProgressBar1.Value = 40 Then
            Me.Lbl_mensajes.Text = "Configurando la Base de datos.."
        End If
        If Me.ProgressBar1.Value = 60 Then
            Me.Lbl_mensajes.Text = "Iniciando configuraciones.."
        End If
        If Me.ProgressBar1.Value = 80 Then
            Me.Lbl_mensajes.Text = "Todas las configuraciones listas.."
        End If

        ' The timer is stopped before the hand-off so that no later tick pushes Value past 100 or
        ' opens F1_Acceso again.
        If Me.ProgressBar1.Value = 100 Then
            Timer1.Stop()
            F1_Acceso.Show()
            Me.Hide()
        End If
    End Sub
    ''' <summary>
    ''' Uses the Ethernet address and falls back to Wi-Fi only when that is empty, so the result
    ''' matches LKMAC only if it was recorded from the same adapter.
    ''' </summary>
    Private Function getMacAddress() As String
        Dim sMACAddress As String = seg.GetEthernet_MAcAddress
        If (sMACAddress = "") Then
            sMACAddress = seg.GetWifi_MAcAddress
        End If
        Return sMACAddress
    End Function

End Class
