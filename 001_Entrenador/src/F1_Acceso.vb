' Prepares and runs the trainer's login screen. On load it turns the grade and branch codes held
' in ModVarGen into display names, and into the local paths and download addresses of the question
' banks and the image archive. A successful login stores the user name, awaits
' Verifica_ArchivosCarpetas, hides this form and shows F2_Main. That check creates the working
' folders and opens Frm_Descarga once for each missing file, with ModVarGen.FILE_DOWNLOAD naming
' which one. It extracts a freshly downloaded image zip on a worker thread behind Frm_Progreso,
' then loads bank dates, counters and exam subjects into ModVarGen.
Imports System.IO
Imports System.IO.Compression
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Threading
Imports System.Threading.Tasks


''' <summary>
''' Two controls share one login routine: BtnLogin passes 1 and a click on Lb_Arquitectura passes 0,
''' and that flag decides which fixed account may enter.
''' </summary>
Public Class F1_Acceso
    Private Sub F1_Acceso_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' This label is also clickable, and its Click handler is the only path that runs the login
        ' with flag 0.
        Lb_Arquitectura.Text = "x64"

        txtUsername.Clear()
        txtPassword.Clear()
        lblMessage.Text = ""
        ' Must run before any login, since it fills DATOS_BD_ES, DATOS_BD_IR, ZIP_IMAGEN and the
        ' download links that Verifica_ArchivosCarpetas checks; with a bad exam type it ends the
        ' application instead.
        SelectFileBco()

        Txt_Licencia.Text = ModVarGen.LICENCIA
        ' Puts the caret just past the last character, so nothing is selected and typing appends.
        Txt_Licencia.SelectionStart = Txt_Licencia.Text.Length()

        txtUsername.Focus()
    End Sub
    ''' <summary>
    ''' DBGRADO gives the acronym used in bank file names plus the long grade in GRADO; DBARMA's
    ''' number is replaced in place by a short branch code while ARMA gets the long name, and both
    ''' then feed the file and link names for the exam type.
    ''' </summary>
    Private Sub SelectFileBco()
        ' Stays empty for an unknown grade code, and the paths are still built with an empty
        ' segment, e.g. "2026_Asc__Com.accdb".
        Dim Acronimo As String = ""
        Select Case ModVarGen.DBGRADO
            Case "TC"
                Acronimo = "TC"
                ModVarGen.GRADO = "Tte Crl"
            Case "MY"
                Acronimo = "MY"
                ModVarGen.GRADO = "Mayor"
            Case "CAP"
                Acronimo = "CAP"
                ModVarGen.GRADO = "Capitán"
            Case "TTE"
                Acronimo = "TTE"
                ModVarGen.GRADO = "Teniente"
            Case "TJ"
                ' From here on the acronym differs from the code: TJ and T1 to T3 become TCOJ and
                ' TCO1 to TCO3, and S1 and S2 become SO1 and SO2, which is the form the bank file
                ' names use.
                Acronimo = "TCOJ"
                ModVarGen.GRADO = "Técnico Jefe"
            Case "T1"
                Acronimo = "TCO1"
                ModVarGen.GRADO = "Técnico Primero"
            Case "T2"
                Acronimo = "TCO2"
                ModVarGen.GRADO = "Técnico Segundo"
            Case "T3"
                Acronimo = "TCO3"
                ModVarGen.GRADO = "Técnico Tercero"
            Case "S1"
                Acronimo = "SO1"
                ModVarGen.GRADO = "Sub Oficial Primero"
            Case "S2"
                Acronimo = "SO2"
                ModVarGen.GRADO = "Sub Oficial Segundo"
            Case "A0"
                Acronimo = "Candidato"
                ModVarGen.GRADO = "Candidato"
            Case Else
                ' Only a message: execution goes on with Acronimo empty and GRADO left as it was.
                MsgBox("No se encuentra el grado")
        End Select

        ' The same field goes in as a number and comes out as text, so afterwards ModVarGen.DBARMA
        ' no longer holds the numeric code; a value outside 1 to 50 matches no case and leaves
        ' DBARMA and ARMA unchanged.
        Select Case ModVarGen.DBARMA
            Case 1
                ModVarGen.DBARMA = "Inf"
                ModVarGen.ARMA = "Infantería"
            Case 2
                ModVarGen.DBARMA = "Cab"
                ModVarGen.ARMA = "Caballería"
            Case 3
                ModVarGen.DBARMA = "Art"
                ModVarGen.ARMA = "Artillería"
            Case 4
                ModVarGen.DBARMA = "Ing"
                ModVarGen.ARMA = "Ingeniería"
            Case 5
                ModVarGen.DBARMA = "Com"
                ModVarGen.ARMA = "Comunicaciones"
            Case 6
                ModVarGen.DBARMA = "Intg"
                ModVarGen.ARMA = "Inteligencia"
            Case 7
                ModVarGen.DBARMA = "MG"
                ModVarGen.ARMA = "Material de Guerra"
            Case 8
                ModVarGen.DBARMA = "Int"
                ModVarGen.ARMA = "Intendencia"
            Case 9
                ModVarGen.DBARMA = "CYTEC"
                ModVarGen.ARMA = "Ciencia y Tecnología"
            Case 10
                ModVarGen.DBARMA = "SFar"  'Servicio Farmacéutico
                ModVarGen.ARMA = "Servicio Farmacéutico"
            Case 11
                ModVarGen.DBARMA = "SJE"  'Servicio Jurídico
                ModVarGen.ARMA = "Servicio Jurídico"
            Case 12
                ModVarGen.DBARMA = "SMed"  'Servicio Médico
                ModVarGen.ARMA = "Servicio Médico"
            Case 13
                ModVarGen.DBARMA = "SOdo"   'Servicio Odontológico
                ModVarGen.ARMA = "Servicio Odontológico"
            Case 14
                ModVarGen.DBARMA = "SPsic"  'Servicio Psicología
                ModVarGen.ARMA = "Servicio Psicología"
            Case 15
                ModVarGen.DBARMA = "SVet"  'Servicio Veterinario
                ModVarGen.ARMA = "Servicio Veterinario"
            Case 16
                ModVarGen.DBARMA = "PEF"
                ModVarGen.ARMA = "Profesor de Educación Fisica"
            Case 17
                ModVarGen.DBARMA = "TAdm"
                ModVarGen.ARMA = "Técnico en Administración"
            Case 18
                ModVarGen.DBARMA = "TAgrop"
                ModVarGen.ARMA = "Técnico Agropecuario"
            Case 19
                ModVarGen.DBARMA = "TAntiTq"
                ModVarGen.ARMA = "Técnico Antitanque"
            Case 20
                ModVarGen.DBARMA = "TArtAee"
                ModVarGen.ARMA = "Técnico Artillería Antiaérea"
            Case 21
                ModVarGen.DBARMA = "TArtCam"
                ModVarGen.ARMA = "Técnico Artillería Especializada"
            Case 22
                ModVarGen.DBARMA = "TBlind"
                ModVarGen.ARMA = "Técnico Blindado Antitanque"
            Case 23
                ModVarGen.DBARMA = "TCab"
                ModVarGen.ARMA = "Técnico de Caballería"
            Case 24
                ModVarGen.DBARMA = "TCcom"
                ModVarGen.ARMA = "Técnico de Ciencias de la Comunicación"
            Case 25
                ModVarGen.DBARMA = "TChofMil"
                ModVarGen.ARMA = "Técnico Operador de Vehículos Militares"
            Case 26
                ModVarGen.DBARMA = "TCom"
                ModVarGen.ARMA = "Técnico de Comunicaciones"
            Case 27
                ModVarGen.DBARMA = "TCompInfo"
                ModVarGen.ARMA = "Técnico en Computación e Informática"
            Case 28
                ModVarGen.DBARMA = "TElecAut"
                ModVarGen.ARMA = "Técnico Electricista Automotriz"
            Case 29
                ModVarGen.DBARMA = "TEnfMil"
                ModVarGen.ARMA = "Técnico Enfermero Militar"
            Case 30
                ModVarGen.DBARMA = "TFFEE"
                ModVarGen.ARMA = "Técnico de Fuerzas Especiales"
            Case 31
                ModVarGen.DBARMA = "TGastroMil"
                ModVarGen.ARMA = "Técnico de Gastronomía Militar"
            Case 32
                ModVarGen.DBARMA = "TGeom"
                ModVarGen.ARMA = "Técnico de Geomática"
            Case 33
                ModVarGen.DBARMA = "TInf"
                ModVarGen.ARMA = "Técnico de Infantería"
            Case 34
                ModVarGen.DBARMA = "TIng"
                ModVarGen.ARMA = "Técnico de Ingeniería"
            Case 35
                ModVarGen.DBARMA = "TIntgOp"
                ModVarGen.ARMA = "Técnico de Inteligencia Operativo"
            Case 36
                ModVarGen.DBARMA = "TIntgTec"
                ModVarGen.ARMA = "Técnico de Inteligencia Técnica"
            Case 37
                ModVarGen.DBARMA = "TMam"
                ModVarGen.ARMA = "Técnico Mecánico de Armamento y Munición"
            Case 38
                ModVarGen.DBARMA = "TMce"
                ModVarGen.ARMA = "Técnico Mecánico de Comunicaciones y Electrónica"
            Case 39
                ModVarGen.DBARMA = "TMecAero"
                ModVarGen.ARMA = "Técnico Mecánico Aeronáutico"
            Case 40
                ModVarGen.DBARMA = "TMecAut"
                ModVarGen.ARMA = "Técnico Mecánico Automotriz"
            Case 41
                ModVarGen.DBARMA = "TMecAvio"
                ModVarGen.ARMA = "Técnico Mecánico en Aviónica"
            Case 42
                ModVarGen.DBARMA = "TMecBlind"
                ModVarGen.ARMA = "Técnico Mecánico Blindado"
            Case 43
                ModVarGen.DBARMA = "TMecProd"
                ModVarGen.ARMA = "Técnico Mecánico de Armamento munición y Producción"
            Case 44
                ModVarGen.DBARMA = "TMeea"
                ModVarGen.ARMA = "Técnico Mecánico Electricista Electrónico Automotriz"
            Case 45
                ModVarGen.DBARMA = "TMepi"
                ModVarGen.ARMA = "Técnico Mecánico de Equipo Pesado de Ingeniería"
            Case 46
                ModVarGen.DBARMA = "TMusMil"
                ModVarGen.ARMA = "Técnico Musico Militar"
            Case 47
                ModVarGen.DBARMA = "TOepi"
                ModVarGen.ARMA = "Técnico Operador de Equipo Pesado de Ingeniería"
            Case 48
                ModVarGen.DBARMA = "TOmfb"
                ModVarGen.ARMA = "Técnico Operador de Embarcaciones Acuaticas"
            Case 49
                ModVarGen.DBARMA = "TPolMil"
                ModVarGen.ARMA = "Técnico Policia Militar"
            Case 50
                ModVarGen.DBARMA = "TServAdm"
                ModVarGen.ARMA = "Técnico Servicio Administrativo"
        End Select

        ' Only the exam types "Asc" and "Act" lead to paths; any other value stops the program.
        If ModVarGen.TIPO_EXAM = "Asc" Or ModVarGen.TIPO_EXAM = "Act" Then
            ' Example: TIPO_EXAM "Asc", DBGRADO "T1" and DBARMA 5 give <current
            ' directory>\Banco\2026_Asc_TCO1_Com.accdb here and ...\2026_Asc_TCO1_IR.accdb next,
            ' the IR bank being shared by every branch of one grade. Paths rest on the process
            ' working directory, not on the executable's folder.
            ModVarGen.DATOS_BD_ES = Environment.CurrentDirectory & "\Banco\2026_" & ModVarGen.TIPO_EXAM & "_" & Acronimo & "_" & ModVarGen.DBARMA & ".accdb"
            ModVarGen.DATOS_BD_IR = Environment.CurrentDirectory & "\Banco\2026_" & ModVarGen.TIPO_EXAM & "_" & Acronimo & "_IR.accdb"

            ' The image archive depends only on the branch, so Imagen_Com.zip serves every grade
            ' and exam type of branch 5.
            ModVarGen.ZIP_IMAGEN = Environment.CurrentDirectory & "\Imagen_" & ModVarGen.DBARMA & ".zip"

            ' Remote names mirror the local ones: the IR link lacks the branch segment and the
            ' image link lacks grade and exam type, just as the local paths do.
            ModVarGen.LINK_BANCO_IR = "https://downloads.example/.a_Bancos_2026/2026_" & ModVarGen.TIPO_EXAM & "_" & Acronimo & "_IR.accdb"
            ModVarGen.LINK_BANCO_ES = "https://downloads.example/.a_Bancos_2026/2026_" & ModVarGen.TIPO_EXAM & "_" & Acronimo & "_" & ModVarGen.DBARMA & ".accdb"
            ModVarGen.LINK_IMAGEN_ZIP = "https://downloads.example/.a_Imagen_2026/Imagen_" & ModVarGen.DBARMA & ".zip"

        Else
            MsgBox("Tipo de Examen Incorrecto")
            Application.Exit()
        End If
    End Sub

    Private Sub BtnLogin_Click(sender As Object, e As EventArgs) Handles BtnLogin.Click
        ' Flag 1 is the only value that lets the candidate account in; Enter in the password box
        ' also lands here through PerformClick.
        Acceder(1)
    End Sub
    Private Sub Lb_Arquitectura_Click(sender As Object, e As EventArgs) Handles Lb_Arquitectura.Click
        ' Flag 0 is the only value that accepts the admin account, so that account can log in only
        ' by clicking this label, never with the button or Enter.
        Acceder(0)
    End Sub

    Private Sub TxtUsername_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtUsername.KeyPress
        ' Blocked characters are common punctuation, the space and the double quote, written
        ' doubled inside the literal; letters and digits pass.
        Dim Verifica As String = "`~!@#$%^&*()-_=+[]{};:'\| <,>.?/"""
        If e.KeyChar <> ChrW(Keys.Back) Then
            ' Setting Handled drops the character before it reaches the box; text pasted in raises
            ' no KeyPress, so it is not filtered here.
            If Verifica.IndexOf(e.KeyChar) <> -1 Then e.Handled = True
        End If
    End Sub

    Private Sub TxtPassword_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPassword.KeyDown
        ' KeyData includes modifiers, so only a plain Enter matches; Shift+Enter or Ctrl+Enter do
        ' nothing.
        Select Case e.KeyData
            Case Keys.Enter
                BtnLogin.PerformClick()
        End Select
    End Sub

    Private Sub Cancel_Click(sender As Object, e As EventArgs) Handles Cancel.Click
        ' Ends the whole application rather than only closing this form.
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Checks the trimmed fields against two fixed accounts, each tied to one value of x. On
    ''' success it awaits the file check and switches to F2_Main; on failure it clears both boxes
    ''' and shows a message. As an Async Sub it returns to the click handler at the first Await that
    ''' does not complete at once.
    ''' </summary>
    Private Async Sub Acceder(x As Integer)
        Dim Ingresar As Boolean = False
        Dim vUsuario As String = Trim(txtUsername.Text)
        Dim vClave As String = Trim(txtPassword.Text)
        Dim vk As String = "<ADMIN_PASSWORD>"
        ' With Or, one filled field is enough to go on, so "candidato" with an empty password
        ' reaches the checks and fails as invalid; only both empty gives "campo requerido!".
        If vUsuario <> "" Or vClave <> "" Then
            If vUsuario = "candidato" And vClave = "1234" And x = 1 Then
                Ingresar = True
            End If
            ' The two checks are independent, so Ingresar is true when either matches; both
            ' compare trimmed text, so spaces around the password are ignored.
            If vUsuario = "admin" And vClave = vk And x = 0 Then
                Ingresar = True
            End If
            If Ingresar Then
                ' Set before the file check, so the user name is already in ModVarGen while
                ' downloads and extraction run.
                ModVarGen.USERNAME = vUsuario
                ' F2_Main is shown after this returns whether or not the bank files ended up on
                ' disk; a missing bank only produces the message at the end of
                ' Verifica_ArchivosCarpetas.
                Await Verifica_ArchivosCarpetas()
                Me.Hide()
                F2_Main.Show()
            Else
                lblMessage.Text = "Invalido Usuario/Password!"
                ' Any failed attempt clears both boxes, so the user name must be typed again too.
                txtUsername.Clear()
                txtPassword.Clear()
                txtUsername.Focus()
            End If
        Else
            lblMessage.Text = "campo requerido!"
            txtUsername.Focus()
        End If
    End Sub

    ' Verificación de Archivos y Carpetas con Manejo de Progreso para la Extracción de ZIP
    Private Async Function Verifica_ArchivosCarpetas() As Task
        ' Steps run in a fixed order: folders first, so downloads and extraction have a target;
        ' then each missing file through its own modal Frm_Descarga; then extraction; then the
        ' database reads, which need both banks present.
        If Not Directory.Exists(ModVarGen.CARPETA_REPORTE) Then Directory.CreateDirectory(ModVarGen.CARPETA_REPORTE)
        If Not Directory.Exists(ModVarGen.CARPETA_IMAGEN) Then Directory.CreateDirectory(ModVarGen.CARPETA_IMAGEN)
        If Not Directory.Exists(ModVarGen.CARPETA_BANCO) Then Directory.CreateDirectory(ModVarGen.CARPETA_BANCO)
        If Not Directory.Exists(ModVarGen.CARPETA_PARCHE) Then Directory.CreateDirectory(ModVarGen.CARPETA_PARCHE)
        'Verifica si existen los archivos .accdb; si no, los descarga
        If Not File.Exists(ModVarGen.DATOS_BD_IR) Then
            ' FILE_DOWNLOAD is set just before each ShowDialog and is the only input given to the
            ' dialog here; the codes used are 1 IR bank, 2 branch bank, 5 update file, 7 image zip
            ' and 8 manual.
            ModVarGen.FILE_DOWNLOAD = 1
            ' ShowDialog blocks until the dialog closes, so the next File.Exists already sees the
            ' result of this download.
            Using d As New Frm_Descarga() : d.ShowDialog() : End Using
        End If
        If Not File.Exists(ModVarGen.DATOS_BD_ES) Then
            ModVarGen.FILE_DOWNLOAD = 2
            Using d As New Frm_Descarga() : d.ShowDialog() : End Using
        End If
        ' FILE_UPDATE and FILE_MANUAL are not set by SelectFileBco, so their paths are whatever
        ' ModVarGen holds.
        If Not File.Exists(ModVarGen.FILE_UPDATE) Then
            ModVarGen.FILE_DOWNLOAD = 5
            Using d As New Frm_Descarga() : d.ShowDialog() : End Using
        End If
        ' Extraction happens only when the zip was missing and has just been downloaded. An
        ' existing zip is never extracted again, so one whose extraction failed or was cancelled
        ' is deleted, and the next start downloads it again. If the download left no zip, OpenRead
        ' fails and the error message below is shown.
        If Not File.Exists(ModVarGen.ZIP_IMAGEN) Then
            ' Descarga el archivo .zip de imágenes
            ModVarGen.FILE_DOWNLOAD = 7
            Using d As New Frm_Descarga() : d.ShowDialog() : End Using
            ' Extrae la imagen del .zip en la carpeta del usuario
            Cursor = Cursors.WaitCursor
            Using ventanaProgreso As New Frm_Progreso()
                ' The token is cancelled only after the dialog has closed with Cancelado set, so
                ' the worker keeps extracting while the dialog is open.
                Dim cts As New CancellationTokenSource()
                ' Progress(Of T) captures the UI synchronization context when created here, so
                ' reports from the worker thread run ActualizarProgreso on the UI thread.
                Dim progressHandler = New Progress(Of (Integer, String))(Sub(p) ventanaProgreso.ActualizarProgreso(p.Item1, p.Item2))
                ' Started before ShowDialog, so extraction already runs while the modal dialog
                ' pumps messages; the worker closes the dialog itself once its loop ends.
                Dim extractTask = ExtraerZipConProgresoAsync(ModVarGen.ZIP_IMAGEN, ModVarGen.CARPETA_IMAGEN, progressHandler, cts.Token, ventanaProgreso)
                ' A task that fails closes the dialog from the UI thread, once its loop runs.
                extractTask.ContinueWith(Sub(t) ventanaProgreso.Close(), CancellationToken.None, TaskContinuationOptions.OnlyOnFaulted, TaskScheduler.FromCurrentSynchronizationContext())
                ' Blocks here until the dialog closes: by the worker after the last entry, by the
                ' fault continuation, or by the user.
                ventanaProgreso.ShowDialog()
                If ventanaProgreso.Cancelado Then cts.Cancel()
                Try
                    ' Awaiting a cancelled Task.Run throws TaskCanceledException, an
                    ' OperationCanceledException, so a token cancelled before start and one thrown
                    ' inside the loop both reach the first Catch.
                    Await extractTask
                Catch ex As OperationCanceledException
                    ' Files written before cancellation stay in CARPETA_IMAGEN; a later extraction
                    ' overwrites them, since ExtractToFile is called with overwrite True.
                    File.Delete(ModVarGen.ZIP_IMAGEN)
                    MessageBox.Show("Extracción cancelada por el usuario.", "Cancelado", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Catch ex As Exception
                    File.Delete(ModVarGen.ZIP_IMAGEN)
                    MessageBox.Show($"Error al extraer el archivo: {ex.Message}", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally
                    If Not ventanaProgreso Is Nothing AndAlso Not ventanaProgreso.IsDisposed Then ventanaProgreso.Close()
                End Try
            End Using
            ' Restored only on this branch, because the wait cursor is set only when extraction
            ' runs.
            Cursor = Cursors.Default
        End If
        ' Verifica si existe el archivo .pdf en la carpeta Manual de la raiz del programa
        If Not File.Exists(ModVarGen.FILE_MANUAL) Then
            ModVarGen.FILE_DOWNLOAD = 8
            Using d As New Frm_Descarga() : d.ShowDialog() : End Using
        End If
        ' Everything below reads both banks, so with either missing only the message appears and
        ' ModVarGen's exam fields keep their previous values.
        If File.Exists(ModVarGen.DATOS_BD_IR) And File.Exists(ModVarGen.DATOS_BD_ES) Then
            ' Cargar Fecha de Creación de los archivos de Banco y Examen
            CargaFechaExamen()
            CargaFecha_Banco_IR()
            CargaFecha_Banco_ES()

            ' Obtener Total de Preguntas Mérito y Especialidad de los archivos de Datos de la Base de Preguntas, luego actualizar ModVarGen
            ObtenerContadoresBanco()

            ' Usa el módulo de conexión
            Dim asignaturas = ObtenerAsignaturasPorCandidatoYTipoExamen(ModVarGen.DBGRADO, ModVarGen.TIPO_EXAM)

            Dim Dtll_Asig As String
            ' Asignar los resultados a las variables correspondientes
            If asignaturas.Count > 0 Then
                ' Up to three subjects are taken in query order into slots 1 to 3; extra rows are
                ' ignored and missing ones leave "" and 0, so two rows fill EXAMEN_1 and EXAMEN_2
                ' and set EXAMEN_3 to "" with zero questions and coefficient. With no rows the
                ' block is skipped and old values stay.
                ModVarGen.EXAMEN_1 = If(asignaturas.Count > 0, asignaturas(0).Asig, "")
                ModVarGen.CANTpregEXAMEN_INGLES = If(asignaturas.Count > 0, asignaturas(0).CantPreg, 0)
                ModVarGen.COEFICIENTE_INGLES = If(asignaturas.Count > 0, asignaturas(0).Coef, 0)
                Dtll_Asig = If(asignaturas.Count > 0, asignaturas(0).Detalle, "")

                ModVarGen.EXAMEN_2 = If(asignaturas.Count > 1, asignaturas(1).Asig, "")
                ModVarGen.CANTpregEXAMEN_RRGG = If(asignaturas.Count > 1, asignaturas(1).CantPreg, 0)
                ModVarGen.COEFICIENTE_RRGG = If(asignaturas.Count > 1, asignaturas(1).Coef, 0)
                Dtll_Asig = If(asignaturas.Count > 1, asignaturas(1).Detalle, "")

                ModVarGen.EXAMEN_3 = If(asignaturas.Count > 2, asignaturas(2).Asig, "")
                ModVarGen.CANTpregEXAMEN_TECNICA_ESPECIALIDAD = If(asignaturas.Count > 2, asignaturas(2).CantPreg, 0)
                ModVarGen.COEFICIENTE_TECNICA_ESPECIALIDAD = If(asignaturas.Count > 2, asignaturas(2).Coef, 0)
                Dtll_Asig = If(asignaturas.Count > 2, asignaturas(2).Detalle, "")
            End If
        Else
            MsgBox("La base de datos no existe, verifique su conexion a Internet y vuelva a intentarlo")
        End If
    End Function

    ''' <summary>
    ''' Extracts every entry of zipPath into extractPath on a thread-pool thread, reporting a
    ''' percentage and message per entry and checking the token before each one. When the loop
    ''' finishes it closes progressForm through Invoke, which unblocks ShowDialog in the caller.
    ''' Errors from opening or extracting become the task's fault.
    ''' </summary>
    Private Async Function ExtraerZipConProgresoAsync(zipPath As String,
                                                   extractPath As String,
                                                   progress As IProgress(Of (Integer, String)),
                                                   cancellationToken As CancellationToken,
                                                   progressForm As Frm_Progreso) As Task
        ' Ejecuta la lógica de extracción en un hilo separado
        Await Task.Run(Sub()
                           Using archive = ZipFile.OpenRead(zipPath)
                               Dim totalEntries = archive.Entries.Count
                               Dim currentEntry = 0

                               For Each entry In archive.Entries
                                   ' Cancellation is seen only between entries; an entry already
                                   ' being written finishes first.
                                   cancellationToken.ThrowIfCancellationRequested()
                                   currentEntry += 1

                                   ' In VB, / is floating division, so the percentage is rounded:
                                   ' entry 1 of 3 gives 33.3, then 33; entry 2 of 3 gives 66.7,
                                   ' then 67; the last always 100. An empty archive never enters
                                   ' the loop, so there is no division by zero.
                                   Dim percent = CInt(currentEntry / totalEntries * 100)
                                   Dim message = $"Extrayendo: {entry.FullName} ({currentEntry}/{totalEntries})"
                                   ' ?. skips the report when no progress handler was passed.
                                   progress?.Report((percent, message))

                                   ' Lógica de extracción...
                                   Dim destinationPath = Path.GetFullPath(Path.Combine(extractPath, entry.FullName))
                                   ' Entries whose full path falls outside extractPath are skipped
                                   ' without notice. Both sides go through GetFullPath, so they
                                   ' compare in the same form.
                                   If destinationPath.StartsWith(Path.GetFullPath(extractPath), StringComparison.Ordinal) Then
                                       ' An empty Name means FullName ends in a slash, which marks
                                       ' a folder inside the zip; it becomes a directory and no
                                       ' file is written.
                                       If entry.Name = "" Then
                                           Directory.CreateDirectory(destinationPath)
                                       Else
                                           ' Parent folders are created first, because a file
                                           ' entry can come with no separate folder entry before
                                           ' it.
                                           Directory.CreateDirectory(Path.GetDirectoryName(destinationPath))
                                           ' True overwrites a same-named file, so extracting into
                                           ' an already filled folder doesn't throw.
                                           entry.ExtractToFile(destinationPath, True)
                                       End If
                                   End If
                                   ' Adds 10 ms per entry, so an archive of 600 entries takes at
                                   ' least about 6 seconds whatever its size.
                                   Thread.Sleep(10) ' Simula procesamiento
                               Next

                               ' Cierra el Frm_Progreso desde el hilo principal
                               If Not progressForm Is Nothing Then
                                   ' Invoke runs Close on the UI thread and waits for it; this is
                                   ' how the modal dialog ends after a full extraction, while a
                                   ' cancelled run throws before reaching here.
                                   progressForm.Invoke(New MethodInvoker(Sub() progressForm.Close()))
                               End If
                           End Using
                       End Sub, cancellationToken)
    End Function

End Class
