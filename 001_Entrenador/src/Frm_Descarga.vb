Imports System.ComponentModel
Imports System.Net
''' <summary>
''' Form that downloads the single file chosen by FILE_DOWNLOAD, shows its progress, and sets
''' UPDATE_DB to True only when that download finishes without error, closing itself through
''' CerrarDialogo in every outcome.
''' </summary>
Public Class Frm_Descarga

    Private Sub Frm_Descarga_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        Lb_DescargaMensaje.Text = ""
        Lb_percentage.Text = ""
        Me.Size = New Size(647, 177)

        ' All pictures share one spot, so only the one that DescargaFILES makes visible is seen.
        Pic_IR.Location = New Point(5, 5)
        Pic_ES.Location = New Point(5, 5)
        Pic_Ac.Location = New Point(5, 5)
        Pic_Li.Location = New Point(5, 5)
        Pic_Zip.Location = New Point(5, 5)

        ' This only updates the status label and retry button; it does not block the download,
        ' which runs its own check.
        ChequeaInternet()
        ' UPDATE_DB is cleared before starting, so a caller sees True only if this run's
        ' completion handler got no error.
        UPDATE_DB = False

        DescargaFILES(FILE_DOWNLOAD)
    End Sub

    ''' <summary>
    ''' Returns True only when the ping answers and a real HTTPS download then succeeds. On that
    ''' second failure it hides the message label and shows the full exception.
    ''' </summary>
    Public Function HaveInternetConnection() As Boolean

        Dim Conecta As Boolean = False
        Dim responde As Boolean = False
        ' Without a network or DNS the ping throws instead of answering False.
        Try
            responde = My.Computer.Network.Ping("www.google.com")
        Catch ex As Exception
        End Try
        If responde Then

            Try
                Dim client As New WebClient
                Lb_DescargaMensaje.Text = "           Verificando conexión ......"
                ' DownloadFile overwrites any existing file at the target path, so repeated checks
                ' leave one copy in the current directory.
                client.DownloadFile(New Uri("https://descargas.example/password.txt"), Environment.CurrentDirectory & "\candidato 1234.txt")
                Conecta = True
            Catch ex As Exception
                Lb_DescargaMensaje.Visible = False
                MessageBox.Show(ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error) 'MANJEO DE ERRORES
                Conecta = False
            End Try

        Else
            Conecta = False
        End If

        Return Conecta
    End Function


    ''' <summary>
    ''' Nro_DownloadFile picks cases 1 to 8. Any other value starts no download, so the completion
    ''' handler never runs and the form stays open.
    ''' </summary>
    Private Sub DescargaFILES(ByVal Nro_DownloadFile As Integer)

        If HaveInternetConnection() Then 'cargar las password
            Try

                Dim client As New WebClient
                ' Handlers are attached before DownloadFileAsync, which returns at once; progress
                ' and the close then come only through these events.
                AddHandler client.DownloadProgressChanged, AddressOf Client_ProgressChanged
                AddHandler client.DownloadFileCompleted, AddressOf Client_DownloadCompleted
                Lb_DescargaMensaje.Text = "           Descarga en Progreso"

                ' Every picture is hidden first so just the chosen case's picture shows; cases 5,
                ' 6 and 8 show none.
                Pic_IR.Visible = False
                Pic_ES.Visible = False
                Pic_Ac.Visible = False
                Pic_Li.Visible = False
                Pic_Zip.Visible = False

                Select Case Nro_DownloadFile

                    Case 1
                        Pic_IR.Visible = True
                        Me.Text = "Descargando " & DATOS_BD_IR
                        client.DownloadFileAsync(New Uri(LINK_BANCO_IR), DATOS_BD_IR) 'Baja la data de Bases de datos Rectidecicacion
                    Case 2
                        Pic_ES.Visible = True
                        Me.Text = "Descargando " & DATOS_BD_ES
                        client.DownloadFileAsync(New Uri(LINK_BANCO_ES), DATOS_BD_ES) 'Baja la data de Bases de datos Rectidecicacion
                    Case 3
                        Pic_Ac.Visible = True
                        Me.Text = "Descargando 2010_AccessDbEngine_x64.exe"
                        client.DownloadFileAsync(New Uri("https://descargas.example/.b_Media/2010_AccessDbEngine_x64.exe"), Environment.CurrentDirectory & "\Parche\2010_AccessDbEngine_x64.exe")
                    Case 4
                        Pic_Li.Visible = True

                        Me.Text = "Descargando Licencia"
                        ' The license URL is the fixed address followed by a space and
                        ' NUMERO_ADMTVO, and the result is saved as FILE_INI.
                        Dim LINK_LICENAC As String = "https://descargas.example/.2026_Lic_Asc/Econfig.dll " & NUMERO_ADMTVO
                        client.DownloadFileAsync(New Uri(LINK_LICENAC), FILE_INI) ''va a cargar de web 
                    Case 5
                        Me.Text = "Descargando Upd"
                        client.DownloadFileAsync(New Uri("https://descargas.example/.a_Actualizar_2026/Upd.exe"), FILE_UPDATE)
                    Case 6
                        Me.Text = "Descargando _Entrenador"
                        client.DownloadFileAsync(New Uri("https://descargas.example/.a_Actualizar_2026/_Entrenador.exe"), FILE_SELECTOR)
                    Case 7
                        Pic_Zip.Visible = True
                        Me.Text = "Descargando " & ZIP_IMAGEN
                        client.DownloadFileAsync(New Uri(LINK_IMAGEN_ZIP), ZIP_IMAGEN)

                    Case 8
                        Me.Text = "Descargando Manual"
                        client.DownloadFileAsync(New Uri("https://descargas.example/.a_Actualizar_2026/Manual de Usuario del Entrenador.pdf"), FILE_MANUAL)

                End Select
            Catch ex As Exception
                MessageBox.Show(ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error) 'MANJEO DE ERRORES
                CerrarDialogo(Me)
            End Try

        Else 'si no tiene internet 
            MessageBox.Show("Verique su conexion de Internet", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error) 'MANJEO DE ERRORES
            CerrarDialogo(Me)
        End If

    End Sub

    Private Sub Client_ProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)
        Dim bytesIn As Double = e.BytesReceived
        Dim totalBytes As Double = e.TotalBytesToReceive
        ' For example 5,242,880 of 20,971,520 bytes gives 25, and the bar is set to 25.
        Dim percentage As Double = bytesIn / totalBytes * 100
        ' A server that sends no length gives a total of -1; the bar then waits for one.
        If totalBytes > 0 Then ProgressBar1.Value = CInt(Math.Truncate(percentage))
        ' Bytes are divided by 1024 twice for megabytes, so 1,572,864 bytes shows as 1.50.
        Lb_bytesIn.Text = String.Format("{0} MB's / {1} MB's", (e.BytesReceived / 1024D / 1024D).ToString("0.00"), (e.TotalBytesToReceive / 1024D / 1024D).ToString("0.00"))
        ' The label uses the event's own ProgressPercentage, not the value computed above.
        Lb_percentage.Text = e.ProgressPercentage.ToString() & "%"
    End Sub

    Private Sub Client_DownloadCompleted(ByVal sender As Object, ByVal e As AsyncCompletedEventArgs)


        ' A null Error means the file was saved; only then is UPDATE_DB set.
        If e.Error Is Nothing Then

            UPDATE_DB = True

        Else
            MessageBox.Show(e.Error.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error) 'MANJEO DE ERRORES
        End If
        ' The form closes after both success and failure, so the caller learns the result only
        ' from UPDATE_DB.
        CerrarDialogo(Me)
    End Sub

    ''' <summary>
    ''' Colors the status label green or red and shows the retry button only when
    ''' VerificarConexionURL fails.
    ''' </summary>
    Public Sub ChequeaInternet()

        If VerificarConexionURL("http://www.google.com") Then
            Lb_EstadoConexion.Text = "Acceso a Internet"
            Lb_EstadoConexion.ForeColor = Color.Green
            Btn_CheckInter.Visible = False
        Else
            Lb_EstadoConexion.Text = "No conectado: No hay conexiones disponible"
            Lb_EstadoConexion.ForeColor = Color.Red
            Btn_CheckInter.Visible = True
        End If


    End Sub

    Private Sub Btn_CheckInter_Click(sender As Object, e As EventArgs) Handles Btn_CheckInter.Click
        ChequeaInternet()
    End Sub

    Private Sub Frm_Descarga_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Every way of closing the form, including the user's, passes through CerrarDialogo.
        CerrarDialogo(Me)
    End Sub
End Class
