Imports System.IO
Imports System.Net
Imports System.Threading

''' <summary>
''' Runs an updater form. On load it builds an UpdateManager from the site address, folder and
''' version-file names and checks the connection. It then downloads E_x86.exe and then E_x64.exe
''' into the current directory and starts the one matching the manager's Architecture value before
''' exiting. One CancellationTokenSource field is shared by both downloads, the cancel button and
''' form closing, so cancelling it affects whichever step is awaiting. Failures before downloading
''' fall back to any executable already on disk; download failures show a message and exit.
''' </summary>
Public Class Frm_Upd
    ''' <summary>
    ''' WEB_PAG and WEB_ACTUALIZAR are joined by plain concatenation, so the base must end with a
    ''' slash and the folder must not start with one; for example, the x86 address becomes base +
    ''' folder + "E_x86.exe".
    ''' </summary>
    Private ReadOnly WEB_PAG As String = "https://descargas.example/"
    Private ReadOnly WEB_ACTUALIZAR As String = ".2026_UpdExe_Asc/" ' folder oculto
    Private ReadOnly VERSION_FILE As String = "version.txt"
    Private _updateManager As UpdateManager
    Private _cancellationTokenSource As CancellationTokenSource

    ''' <summary>
    ''' This Async Sub is started from the Load handler without being awaited. The cancel button
    ''' stays disabled until the connection check passes, so before that point only closing the form
    ''' cancels.
    ''' </summary>
    Private Async Sub InitializeUpdateProcess()
        Btn_Cancelar.Enabled = False
        _cancellationTokenSource = New CancellationTokenSource()

        Try
            _updateManager = New UpdateManager(WEB_PAG, WEB_ACTUALIZAR, VERSION_FILE)
            Lb_Mensajes.Text = $"MS Access detectado: {_updateManager.Architecture.ToUpper()}"

            ' A cancelled check surfaces as OperationCanceledException and exits quietly; a False
            ' result is turned into a WebException so the general handler sends control to
            ' HandleCriticalError.
            Dim hasInternet As Boolean = Await _updateManager.CheckConnectionAsync(_cancellationTokenSource.Token)
            If Not hasInternet Then Throw New WebException("No hay conexión a Internet disponible")

            Lb_Mensajes.Text = "Descargando archivos para todas las arquitecturas..."
            ' The downloads can be cancelled while they run.
            Btn_Cancelar.Enabled = True
            Await DownloadBothFilesAsync()

        Catch ex As OperationCanceledException
            ' On cancellation the application exits without trying any local executable.
            Application.Exit()
        Catch ex As Exception
            HandleCriticalError(ex)
        Finally
            Btn_Cancelar.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' The x64 download starts only after the x86 one finishes, and the launch happens only after
    ''' both. Any exception here, including OperationCanceledException, goes to OnDownloadCompleted,
    ''' which shows an error and exits.
    ''' </summary>
    Private Async Function DownloadBothFilesAsync() As Task
        Try
            Gpo_Actualiza.Visible = True

            ' Descargar versión x86
            Lb_Mensajes.Text = "Descargando E_x86.exe..."
            Await _updateManager.DownloadSpecificFileAsync(
            Path.Combine(Environment.CurrentDirectory, "E_x86.exe"),
            $"{WEB_PAG}{WEB_ACTUALIZAR}E_x86.exe",
            AddressOf OnProgressChanged,
            Sub() Debug.WriteLine("E_x86.exe descargado"),
            Sub(ex) Throw New IOException($"Error en E_x86.exe: {ex.Message}", ex),
            _cancellationTokenSource.Token)

            ' --- DESCARGA DE E_x64.exe ---
            Lb_Mensajes.Text = "Descargando E_x64.exe..."
            Await _updateManager.DownloadSpecificFileAsync(
            Path.Combine(Environment.CurrentDirectory, "E_x64.exe"),
            $"{WEB_PAG}{WEB_ACTUALIZAR}E_x64.exe",
            AddressOf OnProgressChanged,
            Sub() Debug.WriteLine("E_x64.exe descargado"),
            Sub(ex) Throw New IOException($"Error en E_x64.exe: {ex.Message}", ex),
            _cancellationTokenSource.Token)

            ' Ambas descargas completadas. Finalizar y lanzar.
            LaunchApplication()

        Catch ex As Exception
            OnDownloadCompleted(ex)
        End Try
    End Function

    ''' <summary>
    ''' When called from another thread, Invoke runs this method again on the UI thread with the
    ''' same arguments. Bytes are shown in MB after dividing twice by 1024, so 5,242,880 bytes
    ''' displays as 5.00 MB. The percentage must lie within the progress bar's range.
    ''' </summary>
    Private Sub OnProgressChanged(bytesReceived As Long, totalBytes As Long, percentage As Integer)
        If InvokeRequired Then
            Invoke(New Action(Of Long, Long, Integer)(AddressOf OnProgressChanged), bytesReceived, totalBytes, percentage)
        Else
            ProgressBar1.Value = percentage
            Lb_bytesIn.Text = $"{bytesReceived / 1024D / 1024D:0.00} MB / {totalBytes / 1024D / 1024D:0.00} MB"
            Lb_percentage.Text = $"{percentage}%"
        End If
    End Sub

    Private Sub OnDownloadCompleted(ex As Exception)
        If ex IsNot Nothing Then
            ShowError("Error en la descarga", ex)
        Else
            FinalizeUpdate()
        End If
    End Sub

    Private Sub FinalizeUpdate()
        LaunchApplication()
    End Sub

    Private Sub LaunchApplication()
        Try
            ' Any Architecture value other than "x64" selects the x86 build.
            Dim fileName As String = If(_updateManager.Architecture = "x64", "E_x64.exe", "E_x86.exe")
            Dim startupPath As String = Path.Combine(Environment.CurrentDirectory, fileName)

            Lb_Mensajes.Text = $"Iniciando: {Path.GetFileName(startupPath)}"

            If Not File.Exists(startupPath) Then
                Throw New FileNotFoundException($"No se encontró el archivo: {startupPath}")
            End If

            Process.Start(startupPath)
            ' The updater exits as soon as the chosen executable has been started.
            Application.Exit()
        Catch ex As Exception
            ShowError("Error al iniciar aplicación", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Handles setup and connection failures by starting an executable that is already on disk, so
    ''' the application can still run without an update.
    ''' </summary>
    Private Sub HandleCriticalError(ex As Exception)
        Dim x86Exists As Boolean = File.Exists(Path.Combine(Environment.CurrentDirectory, "E_x86.exe"))
        Dim x64Exists As Boolean = File.Exists(Path.Combine(Environment.CurrentDirectory, "E_x64.exe"))

        If x86Exists OrElse x64Exists Then
            Lb_Mensajes.Text = "Error detectado. Iniciando versión disponible..."
            Lb_Mensajes.ForeColor = Color.Orange

            ' E_x64.exe is chosen only when Architecture is "x64" and that file exists; otherwise
            ' E_x86.exe if present, else E_x64.exe. For example, Architecture "x64" with only
            ' E_x86.exe on disk launches E_x86.exe.
            Dim startupPath As String = Path.Combine(Environment.CurrentDirectory,
            If(_updateManager.Architecture = "x64" AndAlso x64Exists, "E_x64.exe",
            If(x86Exists, "E_x86.exe", "E_x64.exe")))

            If File.Exists(startupPath) Then
                Debug.WriteLine($"[UPDATE ERROR] {ex.Message} - Ejecutando {startupPath}")
                Lb_Mensajes.Text = $"Iniciando: {Path.GetFileName(startupPath)} (modo de recuperación)"
                Process.Start(startupPath)
                Application.Exit()
            Else
                ShowError("No hay archivos ejecutables disponibles", ex)
            End If
        Else
            ShowError($"No hay conexión y archivos locales faltantes{vbCrLf}{ex.Message}", ex)
        End If
    End Sub

    Private Sub ShowError(message As String, ex As Exception)
        Dim errorMessage As String = $"{message}{vbCrLf}{vbCrLf}Detalles: {ex.Message}"
        MessageBox.Show(errorMessage, "Error de Actualización", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ' ShowError always ends the application after the box is dismissed, so callers continue
        ' with nothing after it.
        Application.Exit()
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Try
            ' The token is cancelled before the manager is disposed, so awaiting work sees the
            ' cancellation first; any exception from either call is ignored so the exit still
            ' happens.
            _cancellationTokenSource?.Cancel()
            _updateManager?.Dispose()
        Catch ex As Exception
        Finally
            Application.Exit()
        End Try
    End Sub

    Protected Overrides Sub OnFormClosing(e As FormClosingEventArgs)
        ' Closing the form by any route gets the same cancel-and-dispose treatment as the cancel
        ' button.
        _cancellationTokenSource?.Cancel()
        _updateManager?.Dispose()
        MyBase.OnFormClosing(e)
    End Sub

#Region " REGION INICIO SCRIPTS "
    Private Sub Frm_Upd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' ConfigureUI runs before the update process, so its starting text and hidden group box
        ' don't overwrite what that process sets; the update call returns at its first Await,
        ' letting Load finish.
        ConfigureUI()
        InitializeUpdateProcess()
    End Sub

    Private Sub ConfigureUI()
        ProgressBar1.Style = ProgressBarStyle.Continuous
        ProgressBar1.ForeColor = Color.FromArgb(0, 120, 215)
        Lb_Mensajes.Text = "Iniciando comprobación de actualizaciones..."
        Lb_Mensajes.ForeColor = Color.FromArgb(64, 64, 64)
        Gpo_Actualiza.Visible = False
    End Sub
#End Region

End Class
