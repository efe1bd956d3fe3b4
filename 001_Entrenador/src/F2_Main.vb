Imports System.Net
Imports System.IO

''' <summary>
''' Main menu form: it fills its labels from shared global values, runs the exam countdown, opens
''' the study, practice, simulation and tool forms, and runs the update and question-bank download
''' flows. Each download flow first needs a successful web request that carries the administrative
''' number.
''' </summary>
Public Class F2_Main

    ''' <summary>
    ''' Exam date parsed by CountDown and read by every timer tick; it keeps its last value when
    ''' FECHA_EXAMEN is empty.
    ''' </summary>
    Private fechaExamen As Date

    Private Sub F2_Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Lbl_Arquitectura.Text = "x64"
        Lbl_EntrenaVer.Text = "Versión " & Application.ProductVersion
        ' A TIPO_EXAM value that matches no case leaves Lbl_TipoExamYear with the text it already
        ' had.
        Select Case TIPO_EXAM
            Case "Asc"
                Lbl_TipoExamYear.Text = "Ascenso 2026"
            Case "Act"
                Lbl_TipoExamYear.Text = "Actualización 2026"
            Case "CAva"
                Lbl_TipoExamYear.Text = "Avanzado 2026"
            Case "CSup"
                Lbl_TipoExamYear.Text = "Superior 2026"
            Case "CCib"
                Lbl_TipoExamYear.Text = "Ciberdefensa 2026"
            Case "Asim"
                Lbl_TipoExamYear.Text = "Asimilación 2026"
        End Select

        Lb_Grado.Text = GRADO
        Lb_ArmaEsp.Text = ARMA
        LblUsername.Text = APELLIDOS_NOMBRES
        ' "Short Date" formatting follows the current culture, so the same date can look different
        ' on different machines.
        Lb_Actu_RRGG.Text = Format(FECHA_ACTU_RRGG, "Short Date")
        Lb_Actu_INGLES.Text = Format(FECHA_ACTU_INGLES, "Short Date")
        Lb_Actu_TECNICA.Text = Format(FECHA_ACTU_TECNICA_ESPECIALIDAD, "Short Date")

        ' CountDown runs here so the panel size and timer state are set before the form is first
        ' shown.
        CountDown()

        Me.Text = "Desarrollador: Juan Carlos Pérez Gómez    900-000-000"

        ' "N0" adds group separators and no decimals, so 12345 becomes "12,345" under an en-US
        ' culture.
        Lb_BcoJeduceEsp.Text = CANT_PREG_BCO_JEDUCE_ESP.ToString("N0")
        Lb_BcoJeduceIngles.Text = CANT_PREG_BCO_JEDUCE_INGLES.ToString("N0")
        Lb_BcoJeduceRRGG.Text = CANT_PREG_BCO_JEDUCE_RRGG.ToString("N0")

        Lb_Total_Esp.Text = CANT_PREG_BCO_BIBLIO_ESP.ToString("N0")
        Lb_Total_Ingles.Text = CANT_PREG_BCO_BIBLIO_INGLES.ToString("N0")
        Lb_Total_RRGG.Text = CANT_PREG_BCO_BIBLIO_RRGG.ToString("N0")

    End Sub
    Private Sub Btn_ActualizaEntrenador_Click(sender As Object, e As EventArgs) Handles Btn_ActualizaEntrenador.Click

        BuscaUpdate()

    End Sub

    ''' <summary>
    ''' Asks HayNuevaVersion about the version file. If there is a newer version and the user agrees
    ''' and passes validation, it downloads through Frm_Descarga, starts FILE_UPDATE and ends this
    ''' thread's message loop so the trainer closes.
    ''' </summary>
    Private Sub BuscaUpdate()
        If HayNuevaVersion("https://trainer-updates.example/.a_Actualizar_2026/version.txt") Then
            Dim respuesta As DialogResult = MessageBox.Show("Hay una nueva versión disponible del Entrenador" & vbCrLf & "¿Desea actualizar ahora?", "Actualizar", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If respuesta = System.Windows.Forms.DialogResult.Yes Then
                NUMERO_ADMTVO = InputBox("Ingrese su Numero Administrativo.", "Descargar - Validación")
                ' The input must be numeric and exactly 9 characters long: "123456789" passes and
                ' "12345678" fails. A cancelled InputBox returns an empty string, which fails and
                ' shows the error message.
                If IsNumeric(NUMERO_ADMTVO) And NUMERO_ADMTVO.Length = 9 Then
                    ' The number is appended to the address after a space. If GetResponse returns,
                    ' the flow goes on; a WebException, which includes an HTTP error status, shows
                    ' the licence message instead.
                    Dim myRequest As WebRequest = WebRequest.Create("https://trainer-updates.example/.2026_Lic_Asc/Econfig.dll " & NUMERO_ADMTVO)
                    Try
                        Dim myResponse As WebResponse = myRequest.GetResponse
                        ' FILE_DOWNLOAD is a shared value assigned just before the Frm_Descarga
                        ' dialog opens; all three download flows assign 4 at this point.
                        FILE_DOWNLOAD = 4
                        Using d As New Frm_Descarga() : d.ShowDialog() : End Using
                        ' Shell runs only after the modal download dialog has closed, so the
                        ' updater starts after that dialog finishes.
                        Shell(FILE_UPDATE, vbNormalFocus)
                        ' Stopping the timer before ExitThread keeps further Tick events from
                        ' updating the form during shutdown.
                        If Not Timer_CheckTime Is Nothing Then
                            ' Detén el temporizador si está en ejecución
                            Timer_CheckTime.Stop()

                            ' Libera el temporizador
                            Timer_CheckTime.Dispose()
                        End If
                        Application.ExitThread()
                    Catch ex As WebException
                        Dim Response As WebResponse = ex.Response
                        MsgBox("Esta copia del ENTRENADOR no tiene licencia valida, contacte con el desarrollador")
                    End Try
                Else
                    MsgBox("NA incorrecto, verifique sus datos")
                End If

            End If
        Else
            ' Shown only when HayNuevaVersion returns False.
            MessageBox.Show("El Entrenador está actualizado", "Actualización", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub Lb_Days_DoubleClick(sender As Object, e As EventArgs) Handles Lb_Days.DoubleClick

        ConfiguraFechaExam_CountDown()

    End Sub

    Private Sub Lbl_FechaExamen_DoubleClick(sender As Object, e As EventArgs) Handles Lbl_FechaExamen.DoubleClick
        ConfiguraFechaExam_CountDown()
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until Frm_FechaExamen closes, so CountDown then re-reads FECHA_EXAMEN and
    ''' applies any date set in that dialog.
    ''' </summary>
    Private Sub ConfiguraFechaExam_CountDown()

        Frm_FechaExamen.ShowDialog()
        CountDown()

    End Sub

    Private Sub CountDown()

        Lbl_FechaExamen.Text = Format(FECHA_EXAMEN, "Long Date")

        Try
            ' With an empty FECHA_EXAMEN no parsing happens, and the timer and panel keep their
            ' previous state.
            If Not FECHA_EXAMEN = "" Then

                ' FormatDateTime returns a string, which is converted back to Date on assignment.
                ' Text that cannot be read as a date throws, and the Catch below shows that
                ' exception's message.
                fechaExamen = FormatDateTime(FECHA_EXAMEN, DateFormat.GeneralDate)

                ' Obtener la diferencia entre la fecha actual
                Dim diferencia As TimeSpan = fechaExamen.Subtract(Date.Now)

                ' TimeSpan parts share the sign of the whole span. An exam 2 hours past gives Days
                ' 0 and Hours -2, so the countdown is collapsed. An exam 30 minutes past gives
                ' Days 0 and Hours 0, so the timer stays enabled. The panel is 90 pixels tall when
                ' shown and 25 when collapsed.
                If CUENTAREGRESIVA_VER = 1 And diferencia.Days >= 0 And diferencia.Hours >= 0 Then
                    Timer_CheckTime.Enabled = True
                    Pnl_CountDown.Size = New Size(320, 90)
                Else
                    Timer_CheckTime.Enabled = False
                    Pnl_CountDown.Size = New Size(320, 25)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Timer_CheckTime_Tick(sender As Object, e As EventArgs) Handles Timer_CheckTime.Tick
        Dim fechaActual As Date = Date.Now ' Fecha actual
        Dim diferencia As TimeSpan = fechaExamen.Subtract(fechaActual) ' Obtener la diferencia entre la fecha actual

        ' Displays days : hours : minutes : seconds. For example, 3 days 4 h 5 min 6 s gives "03 :
        ' 04 : 05 : 06", and more than 99 days shows extra digits.
        Lb_Days.Text = String.Format("{0:00} : {1:00} : {2:00} : {3:00}", diferencia.Days, diferencia.Hours, diferencia.Minutes, diferencia.Seconds)
    End Sub

    ''' <summary>
    ''' The default instance is shown without blocking, and the main form is hidden rather than
    ''' closed, so it stays alive.
    ''' </summary>
    Private Sub Btn_Estudiar_Click(sender As Object, e As EventArgs) Handles Btn_Estudiar.Click
        Frm_Estudiar.Show()
        Hide()
    End Sub

    Private Sub Btn_Practicar_Click(sender As Object, e As EventArgs) Handles Btn_Practicar.Click
        Frm_Practicar.Show()
        Hide()
    End Sub

    Private Sub Btn_Simular_Click(sender As Object, e As EventArgs) Handles Btn_Simular.Click

        Frm_Simular1_Login.Show()
        Hide()
    End Sub

    Private Sub Btn_FolderReporte_Click(sender As Object, e As EventArgs) Handles Btn_FolderReporte.Click

        ' MODO_EDITOR is set to 1 before OpenFolderReporte runs.
        MODO_EDITOR = 1
        OpenFolderReporte()

    End Sub

    Private Sub Btn_Acerca_Click(sender As Object, e As EventArgs) Handles Btn_Acerca.Click
        Frm_Acerca.ShowDialog()
    End Sub


    ''' <summary>
    ''' The handler does not test Checked, so it also runs when this button becomes unchecked.
    ''' </summary>
    Private Sub Rbtn_Banco_Jeduce_CheckedChanged(sender As Object, e As EventArgs) Handles Rbtn_Banco_Jeduce.CheckedChanged
        TPREG_elegida = "1"
    End Sub

    Private Sub Rbtn_Biblio_CheckedChanged(sender As Object, e As EventArgs) Handles Rbtn_Biblio.CheckedChanged
        TPREG_elegida = "2"

    End Sub

    Private Sub Rbtn_Todo_CheckedChanged(sender As Object, e As EventArgs) Handles Rbtn_Todo.CheckedChanged
        TPREG_elegida = "3"
    End Sub
    ''' <summary>
    ''' Reloads the exam date and countdown when DATOS_BD_IR exists, and reloads the bank dates only
    ''' while UPDATE_DB is set.
    ''' </summary>
    Private Sub ActFechaBcos_contador()
        ' FECHA EXAMEN
        If File.Exists(DATOS_BD_IR) Then
            CargaFechaExamen()
            CountDown()
        End If
        ' UPDATE_DB is cleared after the reload, so the bank dates are re-read once each time the
        ' flag is set.
        If UPDATE_DB Then
            CargaFecha_Banco_IR()
            CargaFecha_Banco_ES()
            Lb_Actu_RRGG.Text = Format(FECHA_ACTU_RRGG, "Short Date")
            Lb_Actu_INGLES.Text = Format(FECHA_ACTU_INGLES, "Short Date")
            Lb_Actu_TECNICA.Text = Format(FECHA_ACTU_TECNICA_ESPECIALIDAD, "Short Date")
            UPDATE_DB = False
        End If
    End Sub

    Private Sub Btn_Configura_Click(sender As Object, e As EventArgs) Handles Btn_Configura.Click
        Frm_Herramientas.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same validation and web check as the update flow. Saved states are then exported from the
    ''' RRGG/English database to FILE_BACKUP_IR, the database file is deleted, a fresh copy is
    ''' downloaded, the dates are refreshed, and the states are imported into the new file.
    ''' </summary>
    Private Sub Btn_Desc_RRGG_Ingles_Click(sender As Object, e As EventArgs) Handles Btn_Desc_RRGG_Ingles.Click
        Dim respuesta As DialogResult = MessageBox.Show("¿Desea actualizar el Banco de Preguntas de RRGG e Inglés ahora?", "Actualizar", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If respuesta = System.Windows.Forms.DialogResult.Yes Then
            NUMERO_ADMTVO = InputBox("Ingrese su Número Administrativo (NA) o número de CIP.", "Descargar - Validación")
            If IsNumeric(NUMERO_ADMTVO) And NUMERO_ADMTVO.Length = 9 Then
                Dim myRequest As WebRequest = WebRequest.Create("https://trainer-updates.example/.2026_Lic_Asc/Econfig.dll " & NUMERO_ADMTVO)
                Try
                    Dim myResponse As WebResponse = myRequest.GetResponse
                    FILE_DOWNLOAD = 4
                    Using d As New Frm_Descarga() : d.ShowDialog() : End Using
                    ' The export must run before the delete below, because it reads the existing
                    ' database through a connection string built from CONSTRING, the file path,
                    ' JETOLE and PwdKey.
                    Dim exito As Boolean = GestorEstadoGuardadas.ExportarEstadoGuardadasGlobal(DATOS_BD_IR, FILE_BACKUP_IR, CONSTRING & DATOS_BD_IR & JETOLE & PwdKey)
                    If File.Exists(DATOS_BD_IR) Then File.Delete(DATOS_BD_IR)
                    FILE_DOWNLOAD = 1
                    Using d As New Frm_Descarga() : d.ShowDialog() : End Using
                    ' Refreshing here reloads the exam date from the newly downloaded DATOS_BD_IR
                    ' before the saved states are restored.
                    ActFechaBcos_contador()
                    'restaurar los estados guardados:
                    If exito Then
                        'Restaurar desde el archivo
                        GestorEstadoGuardadas.ImportarEstadoGuardadasGlobal(DATOS_BD_IR, FILE_BACKUP_IR, CONSTRING & DATOS_BD_IR & JETOLE & PwdKey)
                        MessageBox.Show("✅ Proceso completo: Descarga + restauración exitosas.", "Finalizado", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        If File.Exists(FILE_BACKUP_IR) Then File.Delete(FILE_BACKUP_IR)
                    End If
                Catch ex As WebException
                    Dim Response As WebResponse = ex.Response
                    MsgBox("Esta copia del ENTRENADOR no tiene licencia valida, contacte con el desarrollador")
                End Try
            Else
                MsgBox("NA incorrecto, verifique sus datos")
            End If

        End If

    End Sub

    ''' <summary>
    ''' Same sequence as the RRGG/English download, using DATOS_BD_ES, FILE_BACKUP_ES and the
    ''' download value 2.
    ''' </summary>
    Private Sub Btn_Desc_Esp_Click(sender As Object, e As EventArgs) Handles Btn_Desc_Esp.Click
        Dim respuesta As DialogResult = MessageBox.Show("¿Desea actualizar el Banco de Preguntas de Especialidad ahora?", "Actualizar", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If respuesta = System.Windows.Forms.DialogResult.Yes Then
            NUMERO_ADMTVO = InputBox("Ingrese su Número Administrativo (NA) o número de CIP.", "Descargar - Validación")
            If IsNumeric(NUMERO_ADMTVO) And NUMERO_ADMTVO.Length = 9 Then
                Dim myRequest As WebRequest = WebRequest.Create("https://trainer-updates.example/.2026_Lic_Asc/Econfig.dll " & NUMERO_ADMTVO)
                Try
                    Dim myResponse As WebResponse = myRequest.GetResponse
                    FILE_DOWNLOAD = 4
                    Using d As New Frm_Descarga() : d.ShowDialog() : End Using
                    Dim exito As Boolean = GestorEstadoGuardadas.ExportarEstadoGuardadasGlobal(DATOS_BD_ES, FILE_BACKUP_ES, CONSTRING & DATOS_BD_ES & JETOLE & PwdKey)
                    If File.Exists(DATOS_BD_ES) Then File.Delete(DATOS_BD_ES)
                    FILE_DOWNLOAD = 2
                    Using d As New Frm_Descarga() : d.ShowDialog() : End Using
                    ActFechaBcos_contador()
                    'restaurar los estados guardados:
                    If exito Then
                        'Restaurar desde el archivo
                        GestorEstadoGuardadas.ImportarEstadoGuardadasGlobal(DATOS_BD_ES, FILE_BACKUP_ES, CONSTRING & DATOS_BD_ES & JETOLE & PwdKey)
                        MessageBox.Show("✅ Proceso completo: Descarga + Restauración exitosas.", "Finalizado", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        If File.Exists(FILE_BACKUP_ES) Then File.Delete(FILE_BACKUP_ES)
                    End If

                Catch ex As WebException
                    Dim Response As WebResponse = ex.Response
                    MsgBox("Esta copia del ENTRENADOR no tiene licencia valida, contacte con el desarrollador")
                End Try
            Else
                MsgBox("NA incorrecto, verifique sus datos")
            End If
        End If

    End Sub

    Private Sub F2_Main_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Only a close started by the user asks for confirmation; other close reasons go ahead
        ' without a prompt.
        If e.CloseReason = CloseReason.UserClosing Then
            Dim result As DialogResult = MessageBox.Show("¿Está seguro que desea salir del programa?", "Confirmar Salida", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If result = System.Windows.Forms.DialogResult.No Then
                e.Cancel = True
            Else
                If Not Timer_CheckTime Is Nothing Then
                    ' Detén el temporizador si está en ejecución
                    Timer_CheckTime.Stop()

                    ' Libera el temporizador
                    Timer_CheckTime.Dispose()
                End If
                ' ExitThread ends the message loop, which also ends any other forms this code hid
                ' rather than closed.
                Application.ExitThread()
            End If
        End If
    End Sub

    Private Sub Btn_Dtva_Click(sender As Object, e As EventArgs) Handles Btn_Dtva.Click
        Frm_Dtva.ShowDialog()
    End Sub

    Private Sub Link_JEDUCE_Biblio_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Link_JEDUCE_Biblio.LinkClicked
        Dim pagina As String = "https://trainer-files.example/referencias"
        Process.Start(pagina)
    End Sub
    Private Sub Link_JEDUCE_Bco_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Link_JEDUCE_Bco.LinkClicked
        Dim pagina As String = "https://trainer-files.example/bancos"
        Process.Start(pagina)
    End Sub
    Private Sub Link_Moodle_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Link_Moodle.LinkClicked
        ' Opens Frm_Web as a modal dialog, so the main form waits until it closes.
        Frm_Web.ShowDialog()
    End Sub
End Class
