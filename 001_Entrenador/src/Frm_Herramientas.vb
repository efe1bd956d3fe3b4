Imports System.IO.Compression

Public Class Frm_Herramientas

    ''' <summary>
    ''' Each time the form opens it sets UPDATE_DB back to False. Btn_DescargaImagenes_Click reads
    ''' that flag after its download to decide whether to replace the images.
    ''' </summary>
    Private Sub Frm_Herramientas_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Lb_MsjOLEDB.Text = "Descarga y luego instala el Driver que repara el Error:" & vbNewLine & "      El proveedor ""Microsoft.ACE.OLEDB.12.0""" & vbNewLine & "        no está registrado en el equipo local"

        Call ChequeaInternet()
        'Dejo la bandera en falso
        ModVarGen.UPDATE_DB = False

    End Sub

    ''' <summary>
    ''' The OLEDB patch group is enabled only when the URL check succeeds, and the retry button is
    ''' visible only when it fails, so the two always end up in opposite states.
    ''' </summary>
    Sub ChequeaInternet()

        If modConnection.VerificarConexionURL("http://www.google.com") Then

            Lb_EstadoConexion.Text = "Acceso a Internet"
            Lb_EstadoConexion.ForeColor = Color.Green
            Gpo_ErrorOLEDB.Enabled = True
            Btn_CheckInter.Visible = False

        Else

            Lb_EstadoConexion.Text = "No conectado: No hay conexiones disponible"
            Lb_EstadoConexion.ForeColor = Color.Red
            Gpo_ErrorOLEDB.Enabled = False
            Btn_CheckInter.Visible = True

        End If

    End Sub

    Private Sub Btn_DescargaOLEDB_Click(sender As Object, e As EventArgs) Handles Btn_DescargaOLEDB.Click

        ModVarGen.FILE_DOWNLOAD = 3 'Le paso EL PARCHE POSICION 3 en el arreglo de descarga

        'Descargo el parche
        Using d As New Frm_Descarga() : d.ShowDialog() : End Using
        ' Nothing in this form turns the button back on, so it stays disabled for the rest of the
        ' form's life, whether or not the download succeeded.
        Btn_DescargaOLEDB.Enabled = False
        Dim result As DialogResult

        result = MessageBox.Show("¿Desea Instalar el parche Ahora?", "Instalar parche", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If result = DialogResult.Yes Then
            CerrarDialogo(Me)
            ' Process.Start hands CARPETA_PARCHE to the shell to open, and the application then
            ' exits, so the patch runs with this program closed.
            Process.Start(CARPETA_PARCHE)
            Application.Exit()
        End If

    End Sub

    Private Sub Frm_Herramientas_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        'Libera el formulario
        CerrarDialogo(Me)

    End Sub

    ''' <summary>
    ''' This button is visible only after a failed check, and it lets the user run the check again.
    ''' </summary>
    Private Sub Btn_CheckInter_Click(sender As Object, e As EventArgs) Handles Btn_CheckInter.Click

        Call ChequeaInternet()

    End Sub

    Private Sub Btn_DescargaImagenes_Click(sender As Object, e As EventArgs) Handles Btn_DescargaImagenes.Click
        'Descargo la carpeta de imagenes

        ModVarGen.FILE_DOWNLOAD = 7 'Le paso ImagenesRRGG.zip en el Arreglo Array de descargas del modulo de Descarga

        Using d As New Frm_Descarga() : d.ShowDialog() : End Using
        ' A failed download has shown its error; the images on disk stay as they are.
        If Not UPDATE_DB Then Exit Sub

        'borro la carpeta de imagenes si existe:
        If IO.Directory.Exists(CARPETA_IMAGEN) Then

            'Borro la carpeta de imagenes
            IO.Directory.Delete(CARPETA_IMAGEN, recursive:=True)

            'Creo de nuevo la carpeta de imagenes
            IO.Directory.CreateDirectory(CARPETA_IMAGEN)

        End If

        ' The folder is emptied first because ZipFile.ExtractToDirectory throws if any file it
        ' extracts already exists. When the folder is absent, the extraction creates it.
        Me.Cursor = Cursors.WaitCursor
        ZipFile.ExtractToDirectory(ZIP_IMAGEN, CARPETA_IMAGEN)
        Me.Cursor = Cursors.Default

        ' The form closes only after the extraction finishes.
        CerrarDialogo(Me)

    End Sub

    Private Sub Btn_RestPregGuardadas_IR_Click(sender As Object, e As EventArgs) Handles Btn_RestPregGuardadas_IR.Click
        ' The connection string is built by plain concatenation: CONSTRING, then the RRGG/English
        ' database path, then JETOLE and PwdKey. The same routine also receives the database path
        ' and backup file as separate arguments.
        Dim resultado As Boolean = GestorEstadoGuardadas.ExportarEstadoGuardadasGlobal(ModVarGen.DATOS_BD_IR, ModVarGen.FILE_BACKUP_IR, ModVarGen.CONSTRING & ModVarGen.DATOS_BD_IR & ModVarGen.JETOLE & ModVarGen.PwdKey)

        ' A False result shows nothing from this handler.
        If resultado Then
            MessageBox.Show("✅ Proceso completo: Restauración exitosa de RRGG e Ingés.", "Finalizado", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub Btn_RestPregGuardadas_ES_Click(sender As Object, e As EventArgs) Handles Btn_RestPregGuardadas_ES.Click
        ' This is the same call as the IR button, but with the ES database path and backup file.
        Dim resultado As Boolean = GestorEstadoGuardadas.ExportarEstadoGuardadasGlobal(ModVarGen.DATOS_BD_ES, ModVarGen.FILE_BACKUP_ES, ModVarGen.CONSTRING & ModVarGen.DATOS_BD_ES & ModVarGen.JETOLE & ModVarGen.PwdKey)

        If resultado Then
            MessageBox.Show("✅ Proceso completo: Restauración exitosa de Arma / Especialidad.", "Finalizado", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
End Class
