Imports System.IO
Imports System.Net.Http
Imports System.Threading.Tasks
Imports Microsoft.Win32
Imports System.Diagnostics
Imports System.Threading

Public Class UpdateManager
    Implements IDisposable

    Private ReadOnly _httpClient As HttpClient
    Private ReadOnly _webPage As String
    Private ReadOnly _updatePath As String
    Private ReadOnly _versionFile As String

    Private _architecture As String
    Private _localFilePath As String
    Private _remoteFileUrl As String

    Public ReadOnly Property Architecture As String
        Get
            Return _architecture
        End Get
    End Property

    Public ReadOnly Property LocalFilePath As String
        Get
            Return _localFilePath
        End Get
    End Property

    Public ReadOnly Property RemoteFileUrl As String
        Get
            Return _remoteFileUrl
        End Get
    End Property
    Public Sub New(webPage As String, updatePath As String, versionFile As String)
        _webPage = webPage
        _updatePath = updatePath
        _versionFile = versionFile
        _httpClient = New HttpClient With {
            .Timeout = TimeSpan.FromSeconds(30)
        }

        DetermineArchitecture()
        SetFilePaths()

    End Sub

    Private Sub DetermineArchitecture()
        ' Primeiro, tenta determinar a arquitetura pelo Access
        _architecture = GetAccessArchitectureFromRegistry()

        ' Se o Access não estiver instalado, tenta determinar pelo Office
        If String.IsNullOrEmpty(_architecture) Then
            _architecture = GetOfficeArchitectureFromRegistry()
        End If

        ' Se ainda assim não encontrou, usa a arquitetura do sistema
        If String.IsNullOrEmpty(_architecture) Then
            _architecture = If(Environment.Is64BitOperatingSystem, "x64", "x86")
        End If
    End Sub

    Private Function GetAccessArchitectureFromRegistry() As String
        Dim officeVersions = {"16.0", "15.0", "14.0", "12.0"} ' Versões do Office a verificar

        For Each version In officeVersions
            ' Verificar no Registro para a chave principal do Office
            Dim accessDir As String = TryCast(Registry.GetValue($"HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Office\{version}\Access", "InstallRoot", Nothing), String)

            If Not String.IsNullOrEmpty(accessDir) Then
                Return If(accessDir.Contains("(x86)"), "x86", "x64")
            End If

            ' Verificar no Registro para o caminho do Access Connectivity Engine
            Dim aceDir As String = TryCast(Registry.GetValue($"HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Office\{version}\Access Connectivity Engine\InstallRoot", "Path", Nothing), String)

            If Not String.IsNullOrEmpty(aceDir) Then
                Return If(aceDir.Contains("(x86)"), "x86", "x64")
            End If

            If Environment.Is64BitOperatingSystem Then
                ' Verificar no Registro para o caminho do Access (x86) em 64 bits
                accessDir = TryCast(Registry.GetValue($"HKEY_LOCAL_MACHINE\SOFTWARE\WOW6432Node\Microsoft\Office\{version}\Access", "InstallRoot", Nothing), String)

                If Not String.IsNullOrEmpty(accessDir) Then
                    Return "x86"
                End If

                ' Verificar no Registro para o caminho do Access Connectivity Engine (x86) em 64 bits
                aceDir = TryCast(Registry.GetValue($"HKEY_LOCAL_MACHINE\SOFTWARE\WOW6432Node\Microsoft\Office\{version}\Access Connectivity Engine\InstallRoot", "Path", Nothing), String)

                If Not String.IsNullOrEmpty(aceDir) Then
                    Return "x86"
                End If
            End If
        Next

        ' Se não encontrar nada, retorna Nothing
        Return Nothing
    End Function

    Private Function GetOfficeArchitectureFromRegistry() As String
        Dim officeVersions = {"16.0", "15.0"} ' Versões do Office

        For Each version In officeVersions
            Dim bitness As String = TryCast(Registry.GetValue($"HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Office\{version}\Common", "Bitness", Nothing), String)

            If Not String.IsNullOrEmpty(bitness) Then
                Return If(bitness.ToLower() = "x86", "x86", "x64")
            End If

            If Environment.Is64BitOperatingSystem Then
                ' Verificar a chave do Registro para o Office 32 bits em 64 bits também
                bitness = TryCast(Registry.GetValue($"HKEY_LOCAL_MACHINE\SOFTWARE\WOW6432Node\Microsoft\Office\{version}\Common", "Bitness", Nothing), String)

                If Not String.IsNullOrEmpty(bitness) Then
                    Return "x86"
                End If
            End If
        Next

        ' Se não encontrar nada, retorna Nothing
        Return Nothing
    End Function

    Private Sub SetFilePaths()
        Dim updateFileName = If(_architecture = "x64", "E_x64.exe", "E_x86.exe")
        _localFilePath = Path.Combine(Environment.CurrentDirectory, updateFileName)
        _remoteFileUrl = $"{_webPage}{_updatePath}{updateFileName}"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _httpClient?.Dispose()
    End Sub

    ' Verifica se a página web está acessível
    Public Async Function CheckConnectionAsync(token As CancellationToken) As Task(Of Boolean)
        Try
            ' Cria um CancellationTokenSource para gerenciar o cancelamento
            Using cancellationTokenSource = Global.System.Threading.CancellationTokenSource.CreateLinkedTokenSource(token)
                ' Definindo o tempo limite para a solicitação
                cancellationTokenSource.CancelAfter(TimeSpan.FromSeconds(10)) ' Tempo limite de 10 segundos
                ' Tentamos nos comunicar com o servidor assincronamente
                Using response = Await _httpClient.GetAsync(_webPage, HttpCompletionOption.ResponseHeadersRead, cancellationTokenSource.Token)
                    Return response.IsSuccessStatusCode ' Retorna True se a resposta for bem-sucedida
                End Using
            End Using
        Catch
            Return False ' Qualquer erro ou exceção significa falha na conexão
        End Try
    End Function


    ' Evento para progresso de download
    Public Event DownloadProgressChanged(bytesReceived As Long, totalBytes As Long, percentage As Integer)

    Public Async Function DownloadSpecificFileAsync(localPath As String, remoteUrl As String,
                                                onProgress As Action(Of Long, Long, Integer),
                                                onCompleted As Action, onError As Action(Of Exception),
                                                token As CancellationToken) As Task
        Try

            Using response = Await _httpClient.GetAsync(remoteUrl, HttpCompletionOption.ResponseHeadersRead, token)
                response.EnsureSuccessStatusCode()
                Dim totalBytes = response.Content.Headers.ContentLength.GetValueOrDefault()

                ' Acesso assíncrono ao stream e ao arquivo local
                Using stream = Await response.Content.ReadAsStreamAsync()
                    ' Written beside the target and moved over it once whole, so a failed download
                    ' leaves the installed file as it was.
                    Using fileStream = File.Open(localPath & ".part", FileMode.Create, FileAccess.Write, FileShare.None)
                        Dim buffer(8191) As Byte
                        Dim totalBytesRead As Long = 0
                        Dim bytesRead As Integer

                        Do
                            bytesRead = Await stream.ReadAsync(buffer, 0, buffer.Length, token)
                            If bytesRead = 0 Then Exit Do

                            Await fileStream.WriteAsync(buffer, 0, bytesRead, token)
                            totalBytesRead += bytesRead

                            ' Calcula a porcentagem de progresso e dispara o callback onProgress
                            Dim percentage = If(totalBytes > 0,
                                            CInt((totalBytesRead * 100L) / totalBytes), 0)

                            onProgress?.Invoke(totalBytesRead, totalBytes, percentage)
                        Loop
                    End Using
                End Using
            End Using
            If File.Exists(localPath) Then File.Delete(localPath)
            File.Move(localPath & ".part", localPath)

            onCompleted?.Invoke()
        Catch ex As Exception
            ' Em caso de exceção, exclui o arquivo temporário e dispara o callback onError
            Try
                If File.Exists(localPath & ".part") Then File.Delete(localPath & ".part")
            Catch
            End Try

            onError?.Invoke(ex)
        End Try
    End Function

    ' Verifica se há uma atualização
    Public Async Function CheckForUpdatesAsync(token As CancellationToken) As Task(Of Boolean)
        Try
            Dim localVersion As String
            If Not File.Exists(_localFilePath) Then Return True
            localVersion = FileVersionInfo.GetVersionInfo(_localFilePath).FileVersion
            Dim webVersion = Await GetWebVersionAsync(token)
            Return Version.Parse(webVersion) > Version.Parse(localVersion)
        Catch
            Return False
        End Try
    End Function

    ' Obtém a versão disponível na web
    Public Async Function GetWebVersionAsync(token As CancellationToken) As Task(Of String)
        Dim versionFileUrl = $"{_webPage}{_updatePath}{_versionFile}"
        Using response = Await _httpClient.GetAsync(versionFileUrl, token)
            response.EnsureSuccessStatusCode()
            Return Await response.Content.ReadAsStringAsync()
        End Using
    End Function

    ' Baixa o arquivo atualizado
    Public Async Function DownloadFileAsync(onCompleted As Action, onError As Action(Of Exception), token As CancellationToken) As Task
        Try
            Using response = Await _httpClient.GetAsync(_remoteFileUrl, HttpCompletionOption.ResponseHeadersRead, token)
                response.EnsureSuccessStatusCode()
                Dim totalBytes = response.Content.Headers.ContentLength.GetValueOrDefault()

                Using stream = Await response.Content.ReadAsStreamAsync()
                    Using fileStream = File.Open(_localFilePath & ".part", FileMode.Create, FileAccess.Write, FileShare.None)
                        Dim buffer(8191) As Byte
                        Dim totalBytesRead As Long = 0
                        Dim bytesRead As Integer

                        Do
                            bytesRead = Await stream.ReadAsync(buffer, 0, buffer.Length, token)
                            If bytesRead = 0 Then Exit Do

                            Await fileStream.WriteAsync(buffer, 0, bytesRead, token)
                            totalBytesRead += bytesRead

                            ' Progresso
                            Dim percentage = If(totalBytes > 0, CInt((totalBytesRead * 100L) / totalBytes), 0)
                            RaiseEvent DownloadProgressChanged(totalBytesRead, totalBytes, percentage)
                        Loop
                    End Using
                End Using
            End Using
            If File.Exists(_localFilePath) Then File.Delete(_localFilePath)
            File.Move(_localFilePath & ".part", _localFilePath)

            onCompleted?.Invoke()
        Catch ex As Exception
            Try
                If File.Exists(_localFilePath & ".part") Then File.Delete(_localFilePath & ".part")
            Catch
            End Try
            onError?.Invoke(ex)
        End Try
    End Function

End Class
