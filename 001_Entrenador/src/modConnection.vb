Imports System.Data
Imports System.Data.OleDb
Imports System.Net

Module modConnection
    ''' <summary>
    ''' Shared connection and adapter, created when the module loads with no connection string set.
    ''' The routines below never use them and open their own connections instead.
    ''' </summary>
    Public myCn As OleDbConnection = New OleDbConnection
    Public myDa As OleDbDataAdapter = New OleDbDataAdapter

    ''' <summary>
    ''' Loads the next exam date and the countdown setting from the single row of T_Examen_Datos
    ''' with Id 1 into ModVarGen. Like every routine here, it builds its connection string by
    ''' joining CONSTRING, a database path, JETOLE and PwdKey. If no row exists, FECHA_EXAMEN and
    ''' CUENTAREGRESIVA_VER keep whatever values they had before.
    ''' </summary>
    Public Sub CargaFechaExamen()
        Try
            ' Ahora busco la fecha del próximo examen
            Using myCo3 As OleDbConnection = New OleDbConnection(ModVarGen.CONSTRING + ModVarGen.DATOS_BD_IR + ModVarGen.JETOLE + ModVarGen.PwdKey)
                myCo3.Open()
                ' SELECT * is read by column position, so this depends on the column order of
                ' T_Examen_Datos, not on column names.
                Dim mycm3 As New OleDbCommand("SELECT * FROM T_Examen_Datos WHERE Id_Examen_Datos = 1", myCo3)
                Dim dr3 As OleDbDataReader = mycm3.ExecuteReader()
                If dr3.HasRows Then
                    ' dr3(1) and dr3(2) are the second and third columns. CInt throws on empty or
                    ' non-numeric text, and that error reaches the message box below.
                    dr3.Read()
                    ' busco la fecha del próximo examen
                    ModVarGen.FECHA_EXAMEN = dr3(1).ToString
                    ' pongo el contador para arrancar a visualizar el contador de cuenta regresiva
                    ModVarGen.CUENTAREGRESIVA_VER = CInt(dr3(2).ToString)
                End If
                myCo3.Close()
            End Using
        Catch ex As Exception
            ' Any failure, such as a missing file, a wrong password or a bad value, shows this
            ' message, which points the user to the patch in the main menu.
            MsgBox(ex.Message & vbCrLf & "CargaFechaExamen - x64" & vbCrLf & "Descargue el parche que está en Menú Principal/Botón Parche ")
        End Try
    End Sub

    ''' <summary>
    ''' Reads the bank update dates from row 1 of 0_Actualizado_Bco in the DATOS_BD_IR database.
    ''' Both dates come from that one row.
    ''' </summary>
    Public Sub CargaFecha_Banco_IR()
        Try
            Using myCo As New OleDbConnection(ModVarGen.CONSTRING & ModVarGen.DATOS_BD_IR & ModVarGen.JETOLE & ModVarGen.PwdKey)
                myCo.Open()
                Using mycm As New OleDbCommand("SELECT * FROM 0_Actualizado_Bco WHERE Id_Actualizado = 1", myCo)
                    Using dr As OleDbDataReader = mycm.ExecuteReader
                        If dr.HasRows Then
                            dr.Read()
                            ' The dates are read by position: the second column is the RRGG date
                            ' and the third is the English date, both kept as text.
                            ModVarGen.FECHA_ACTU_RRGG = dr(1).ToString
                            ModVarGen.FECHA_ACTU_INGLES = dr(2).ToString
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "CargaFecha_Banco_IR" & vbCrLf)
        End Try
    End Sub

    ''' <summary>
    ''' Same as CargaFecha_Banco_IR, but it reads the DATOS_BD_ES database and only its second
    ''' column.
    ''' </summary>
    Public Sub CargaFecha_Banco_ES()
        Try
            Using myCo As New OleDbConnection(ModVarGen.CONSTRING & ModVarGen.DATOS_BD_ES & ModVarGen.JETOLE & ModVarGen.PwdKey)
                myCo.Open()
                Using mycm As New OleDbCommand("SELECT * FROM 0_Actualizado_Bco WHERE Id_Actualizado = 1", myCo)
                    Using dr As OleDbDataReader = mycm.ExecuteReader
                        If dr.HasRows Then
                            dr.Read()
                            ModVarGen.FECHA_ACTU_TECNICA_ESPECIALIDAD = dr(1).ToString
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "CargaFecha_Banco_ES" & vbCrLf)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True as soon as any response comes back from the URL.
    ''' </summary>
    Public Function VerificarConexionURL(mURL As String) As Boolean
        Try
            Dim wr As WebRequest
            Dim ws As WebResponse
            wr = WebRequest.Create(mURL)
            ws = wr.GetResponse()
            ' Closed at once: an open response holds one of the two connections a host allows.
            ws.Close()
            VerificarConexionURL = True
        Catch ex As System.Net.WebException
            ' Any WebException gives False. This includes a name resolution failure, a timeout, or
            ' an HTTP error status, since GetResponse throws on those. Other exception types, such
            ' as a malformed URL, are not caught and reach the caller.
            If ex.Status = WebExceptionStatus.NameResolutionFailure Then
                VerificarConexionURL = False
            Else
                VerificarConexionURL = False
            End If
        End Try
    End Function

    ''' <summary>
    ''' Downloads the text at the URL and reports a new version when that text does not contain the
    ''' running ProductVersion. There is no Try here, so network errors reach the caller.
    ''' </summary>
    Public Function HayNuevaVersion(mURL As String) As Boolean
        Dim request = DirectCast(WebRequest.Create(mURL), HttpWebRequest)
        Dim response = DirectCast(request.GetResponse(), HttpWebResponse)
        Dim reader As New IO.StreamReader(response.GetResponseStream)

        Dim txtFromURL As String
        txtFromURL = reader.ReadToEnd
        response.Close()

        Dim VersionActual = Application.ProductVersion
        If txtFromURL.Contains(VersionActual) Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Turns a regulation code into a name-safe form by replacing each dot, hyphen and space with
    ''' an underscore. For example, "RG-1.2 A" becomes "RG_1_2_A".
    ''' </summary>
    Public Function GetFormatCodigoReglamento(CodReg As String) As String
        Return Text.RegularExpressions.Regex.Replace(CodReg, "[.\- ]", "_")
    End Function

    ''' <summary>
    ''' Closes a form shown with ShowDialog and disposes it once its modal loop has ended. Under
    ''' Mono a modal form disposed inside its own loop leaves a quit message behind, which ends
    ''' the next dialog at once.
    ''' </summary>
    Public Sub CerrarDialogo(f As Form)
        f.Close()
        ' BeginInvoke queues Dispose to run after the current message finishes, which is after
        ' ShowDialog has returned. BeginInvoke needs a window handle, so a form whose handle was
        ' never created is disposed directly.
        If f.IsHandleCreated Then f.BeginInvoke(New MethodInvoker(AddressOf f.Dispose)) Else f.Dispose()
    End Sub

    ''' <summary>
    ''' Opens a report chosen by MODO_EDITOR. Mode 1 lets the user pick a file from the report
    ''' folder. Modes 2 to 5 open one fixed report path each. Any other value does nothing.
    ''' </summary>
    Public Sub OpenFolderReporte()
        Dim Open As New OpenFileDialog
        Select Case ModVarGen.MODO_EDITOR
            Case 1
                ' ABRE CARPETA DE REPORTES
                Open.InitialDirectory = ModVarGen.CARPETA_REPORTE
                'Filter results to html, txt, rtf files:
                Open.Filter = "(Text Files)|*.html;*.txt;*.rtf;"
                Open.Multiselect = False
                Open.ShowDialog()
                ' FileName stays empty when the dialog is cancelled, so nothing is started.
                If Open.FileName <> "" Then
                    System.Diagnostics.Process.Start(Open.FileName)
                Else
                    Exit Sub
                End If
            ' Modes 2 to 5 pass the stored path straight to Process.Start without checking that
            ' the file exists.
            Case 2
                ' para abrir el ARCHIVO ./TXT/REPORTE EXAMEN.TXT
                System.Diagnostics.Process.Start(ModVarGen.ARCHIVO_REPORTE)
            Case 3
                System.Diagnostics.Process.Start(ModVarGen.REPORTE_EXAM_INGLES)
            Case 4
                System.Diagnostics.Process.Start(ModVarGen.REPORTE_EXAM_TECNICA_ESPECIALIDAD)
            Case 5
                System.Diagnostics.Process.Start(ModVarGen.REPORTE_EXAM_RRGG)
        End Select
    End Sub

    ''' <summary>
    ''' Fills the combo with the subjects of the current candidate grade (DBGRADO) and exam type
    ''' (TIPO_EXAM), as stored in xT_Cand_Exam_Asig.
    ''' </summary>
    Public Sub CargaAsignaturaxGrado(cmbo As ComboBox)
        cmbo.Items.Clear()
        ' filtro las asignaturas del grado del candidato según el tipo de examen
        Dim conStr As String = ModVarGen.CONSTRING + ModVarGen.DATOS_BD_IR + ModVarGen.JETOLE + ModVarGen.PwdKey
        Dim sqlStr As String = "SELECT Asig FROM xT_Cand_Exam_Asig WHERE Candidato = @Candidato AND T_Exam = @TExam"

        Try
            Using con As New OleDbConnection(conStr)
                ' OleDb binds parameters by position, not by name. The two AddWithValue calls must
                ' stay in the same order as @Candidato and @TExam appear in sqlStr.
                Using cmd As New OleDbCommand(sqlStr, con)
                    ' Uso parámetros para evitar errores con espacios o caracteres raros
                    cmd.Parameters.AddWithValue("@Candidato", ModVarGen.DBGRADO)
                    cmd.Parameters.AddWithValue("@TExam", ModVarGen.TIPO_EXAM)

                    con.Open()
                    Using dr As OleDbDataReader = cmd.ExecuteReader()
                        Do While dr.Read()
                            ' Null and blank subjects are skipped, and the rest are trimmed.
                            ' Duplicate rows are added as many times as they appear.
                            If Not IsDBNull(dr("Asig")) AndAlso dr("Asig").ToString().Trim().Length > 0 Then
                                cmbo.Items.Add(dr("Asig").ToString().Trim())
                            End If
                        Loop
                    End Using
                End Using
            End Using
            ' The placeholder text is set only on success. After an error the combo stays empty
            ' with no prompt.
            cmbo.SelectedIndex = -1 ' Reset selection to default
            cmbo.Text = "--Seleccione una Asignatura--" ' Set default text
        Catch ex As Exception
            MessageBox.Show(
                $"Error al cargar asignaturas:{vbCrLf}{ex.Message}{vbCrLf}{vbCrLf}" &
                $"Candidato: {ModVarGen.DBGRADO}{vbCrLf}" &
                $"Tipo Examen: {ModVarGen.TIPO_EXAM}",
                "Error - CargaAsignaturaxGrado",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error
                )
        End Try

    End Sub

    ''' <summary>
    ''' Fills a combo with the non-blank values of one column from any table in the given database
    ''' file, then adds "Todas" as the last item. FileBD is the database path placed between
    ''' CONSTRING and JETOLE.
    ''' </summary>
    Public Sub LlenaCombo_DataReader(FileBD As String, campo As String, tabla As String, cmbo As ComboBox)
        ' Validación de parámetros
        If String.IsNullOrWhiteSpace(campo) OrElse String.IsNullOrWhiteSpace(tabla) Then
            MessageBox.Show(
                "El nombre del campo o tabla no puede estar vacío",
                "Validación",
                MessageBoxButtons.OK,
                MessageBoxIcon.Warning
            )
            Exit Sub
        End If

        ' Items cannot be changed while a DataSource is bound, so the binding is removed before
        ' the list is cleared.
        cmbo.DataSource = Nothing
        cmbo.Items.Clear()

        Try
            ' Construir connection string una sola vez
            Dim connStr As String = ModVarGen.CONSTRING & FileBD & ModVarGen.JETOLE & ModVarGen.PwdKey

            ' Query simplificada
            Dim query = $"SELECT {campo} FROM {tabla}"

            ' Usar using statements para asegurar disposal de recursos
            Using conn As New OleDbConnection(connStr)
                ' campo and tabla are placed into the SQL text as given, so they must be valid
                ' Access names or expressions. The query has no DISTINCT, so repeated values
                ' appear repeatedly.
                Using cmd As New OleDbCommand(query, conn)
                    conn.Open()

                    Using rdr As OleDbDataReader = cmd.ExecuteReader()
                        ' Leer directamente desde el reader
                        ' Procesar filas del reader
                        Do While rdr.Read()
                            ' Verificación completa del valor
                            If Not IsDBNull(rdr(0)) Then
                                ' Only the first column of the result is read, whatever campo
                                ' names. Values are trimmed before the empty check, so
                                ' whitespace-only values are dropped. "Todas" is added only if the
                                ' whole read succeeds.
                                Dim valor = rdr(0).ToString().Trim()

                                ' Solo agregar si tiene contenido válido
                                If Not String.IsNullOrEmpty(valor) Then
                                    cmbo.Items.Add(valor)
                                End If
                            End If
                        Loop
                    End Using
                End Using
            End Using

            ' Agregar opción "Todas"
            cmbo.Items.Add("Todas")

        Catch ex As Exception
            MessageBox.Show(
                $"Error al cargar datos del combo:{vbCrLf}{ex.Message}{vbCrLf}{vbCrLf}" &
                $"Tabla: {tabla}{vbCrLf}" &
                $"Campo: {campo}",
                "Error - LlenaCombo_DataReader",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error
            )
        End Try
    End Sub

    ''' <summary>
    ''' Fills the combo with the distinct, sorted values of column SubTema_cap in table tabla_Asig
    ''' for one book and question type, then adds "Todas" at the end.
    ''' </summary>
    Public Sub CargarCapitulosSubtema(idTpreg As Integer, idLibro_Tema As Integer, FileBD As String, SubTema_cap As String, tabla_Asig As String, cmbo As ComboBox)
        cmbo.Items.Clear()

        ' The column and table names are placed into the SQL text, while the two ids are sent as
        ' parameters. The IS NOT NULL test and the DISTINCT with ORDER BY mean each chapter
        ' appears once, in sorted order.
        Dim query = $"SELECT DISTINCT {SubTema_cap} FROM {tabla_Asig} WHERE Id_Libro = @IdLibro AND Id_Tpreg = @IdTpreg AND {SubTema_cap} IS NOT NULL ORDER BY {SubTema_cap}"

        Try
            Using conn As New OleDbConnection(ModVarGen.CONSTRING & FileBD & ModVarGen.JETOLE & ModVarGen.PwdKey)
                Using cmd As New OleDbCommand(query, conn)
                    ' The order matters: @IdLibro comes before @IdTpreg in the query, and OleDb
                    ' matches parameters by position.
                    cmd.Parameters.AddWithValue("@IdLibro", idLibro_Tema)
                    cmd.Parameters.AddWithValue("@IdTpreg", idTpreg)

                    conn.Open()
                    Using rdr As OleDbDataReader = cmd.ExecuteReader()
                        Do While rdr.Read()
                            ' The value is looked up by the name SubTema_cap, so it must be a
                            ' plain column name that comes back under that same name. Values that
                            ' are blank after trimming are skipped.
                            If Not IsDBNull(rdr(SubTema_cap)) AndAlso rdr(SubTema_cap).ToString().Trim() <> "" Then
                                cmbo.Items.Add(rdr(SubTema_cap).ToString().Trim())
                            End If
                        Loop
                    End Using
                End Using
            End Using
            ' "Todas" goes after the sorted values, so it is always the last item when loading
            ' succeeds.
            cmbo.Items.Add("Todas")
        Catch ex As Exception
            MessageBox.Show("Error al cargar capítulos: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Reports whether the database at connectionString has a table named tblName, using the
    ''' provider's schema instead of querying the table.
    ''' </summary>
    Public Function DoesTableExist(tblName As String, connectionString As String) As Boolean
        If String.IsNullOrWhiteSpace(tblName) Then Return False
        If String.IsNullOrWhiteSpace(connectionString) Then Return False

        Try
            ' The OleDb "Tables" restrictions are catalog, schema, table name and table type. Only
            ' the name is set, so a match of any table type counts.
            Dim restrictions = New String() {Nothing, Nothing, tblName, Nothing}

            Using conn As New OleDbConnection(connectionString)
                conn.Open()
                Using schema As DataTable = conn.GetSchema("Tables", restrictions)
                    Return schema.Rows.Count > 0
                End Using
            End Using
        Catch ex As Exception
            ' Registro el error
            System.Diagnostics.Debug.WriteLine($"Error verificando tabla '{tblName}': {ex.Message}")
            ' Any failure, including a database that cannot be opened, returns False, the same as
            ' a missing table.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Cuenta cantidad de preguntas en tablas de bases externas (sin filtro de Id_Tpreg)
    ''' </summary>
    ''' <param name="FileBD">Base cargada dinámicamente</param>
    ''' <param name="nombreTabla">Nombre de la tabla a consultar</param>
    ''' <param name="nombreCampo">Nombre del campo a filtrar (opcional)</param>
    ''' <param name="valorFiltro">Valor para el filtro (opcional)</param>
    ''' <param name="connExterna">Conexión externa opcional (si ya está abierta)</param>
    ''' <returns>Cantidad de preguntas encontradas</returns>
    Public Function ContarPreguntasTabla_filtro(
    FileBD As String,
    nombreTabla As String,
    nombreCampo As String,
    Optional valorFiltro As Integer? = Nothing,
    Optional connExterna As OleDbConnection = Nothing
) As Integer
        ' A blank database path or table name returns 0 without touching any database.
        If String.IsNullOrWhiteSpace(FileBD) OrElse String.IsNullOrWhiteSpace(nombreTabla) Then
            Return 0
        End If

        ' An open connection supplied by the caller is used and left open, and the caller still
        ' owns it. Otherwise a new connection to FileBD is opened and disposed here. In the first
        ' case FileBD is only used in the error log.
        Dim connPropia As Boolean = (connExterna Is Nothing OrElse connExterna.State <> ConnectionState.Open)

        Try
            ' Construir SQL
            Dim sqlText As String
            ' The WHERE clause is added only when both a filter value and a field name are given.
            ' If either is missing, the whole table is counted. For example, table "Bco_X", field
            ' "Id_Tpreg" and value 2 give SELECT COUNT(*) FROM [Bco_X] WHERE [Id_Tpreg] = @Valor.
            If valorFiltro.HasValue AndAlso Not String.IsNullOrWhiteSpace(nombreCampo) Then
                sqlText = $"SELECT COUNT(*) FROM [{nombreTabla.Trim()}] WHERE [{nombreCampo.Trim()}] = @Valor"
            Else
                sqlText = $"SELECT COUNT(*) FROM [{nombreTabla.Trim()}]"
            End If

            Dim result As Object

            If Not connPropia Then
                ' Usar conexión existente
                Using cmd As New OleDbCommand(sqlText, connExterna)
                    If valorFiltro.HasValue AndAlso Not String.IsNullOrWhiteSpace(nombreCampo) Then
                        cmd.Parameters.AddWithValue("@Valor", valorFiltro.Value)
                    End If
                    result = cmd.ExecuteScalar()
                End Using
            Else
                ' Crear nueva conexión
                Dim strConn As String = ModVarGen.CONSTRING & FileBD & ModVarGen.JETOLE & ModVarGen.PwdKey
                Using conn As New OleDbConnection(strConn)
                    Using cmd As New OleDbCommand(sqlText, conn)
                        If valorFiltro.HasValue AndAlso Not String.IsNullOrWhiteSpace(nombreCampo) Then
                            cmd.Parameters.AddWithValue("@Valor", valorFiltro.Value)
                        End If
                        conn.Open()
                        result = cmd.ExecuteScalar()
                    End Using
                End Using
            End If

            ' COUNT(*) returns a number, and the DBNull check maps a null result to 0. Because
            ' errors also return 0, the caller cannot tell an empty table from a failure.
            Return If(IsDBNull(result), 0, Convert.ToInt32(result))

        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine($"Error ContarPreguntasTabla_filtro - BD: {FileBD}, Tabla: {nombreTabla}, Error: {ex.Message}")
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Counts rows with Nivel = 1 in a table, on a connection the caller has already opened and
    ''' still owns. A null or closed connection returns 0.
    ''' </summary>
    Public Function ContarPersonal(conn As OleDbConnection, tabla As String, filtroTpreg As String) As Integer
        Try
            If conn Is Nothing OrElse conn.State <> ConnectionState.Open Then
                Debug.WriteLine($"Conexión no abierta para {tabla}")
                Return 0
            End If

            ' Cambio el filtro a Nivel = 1 para contar solo las preguntas básicas
            Dim sqlText = $"SELECT COUNT(*) FROM [{tabla}] WHERE [Nivel] = 1{filtroTpreg}"

            ' filtroTpreg is appended directly after the Nivel condition, so it must be empty or
            ' start with " AND ". For example, " AND [Id_Tpreg] = 2" on table Bco_X gives WHERE
            ' [Nivel] = 1 AND [Id_Tpreg] = 2.
            Using cmd As New OleDbCommand(sqlText, conn)
                Dim result = cmd.ExecuteScalar()
                If result IsNot Nothing AndAlso Not IsDBNull(result) Then
                    Return Convert.ToInt32(result)
                End If
                Return 0
            End Using

        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine($"Error contando {tabla}: {ex.Message}")
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Refreshes the six bank counters in ModVarGen, split by bank and by question type, where
    ''' Id_Tpreg 1 is education and 2 is bibliography.
    ''' </summary>
    Public Sub ObtenerContadoresBanco()
        ' All counters are reset first, so any count that fails below reads 0 instead of a stale
        ' value.
        ModVarGen.CANT_PREG_BCO_JEDUCE_ESP = 0
        ModVarGen.CANT_PREG_BCO_BIBLIO_ESP = 0
        ModVarGen.CANT_PREG_BCO_JEDUCE_INGLES = 0
        ModVarGen.CANT_PREG_BCO_BIBLIO_INGLES = 0
        ModVarGen.CANT_PREG_BCO_JEDUCE_RRGG = 0
        ModVarGen.CANT_PREG_BCO_BIBLIO_RRGG = 0

        ' Para cuando se carga el sistema o se actualiza el banco bajado de la pag
        ' esta función coloca la cantidad de preguntas de cada banco en las variables
        ' de Educación y de Bibliografía

        ' ----- TÉCNICA ESPECIALIDAD
        Try
            ' The specialty block and the English block have separate Try blocks, so a failure in
            ' one does not stop the other. Inside a block, counts set before a failing query keep
            ' their values, and later ones stay 0.
            Dim StrConnES As String = ModVarGen.CONSTRING + ModVarGen.DATOS_BD_ES + ModVarGen.JETOLE + ModVarGen.PwdKey

            Using conn As New OleDbConnection(StrConnES)
                conn.Open()

                ' Contar Educación (Tpreg = 1)
                Using cmd As New OleDbCommand("SELECT COUNT(*) FROM [Bco_ESPECIALIDAD] WHERE [Id_Tpreg] = 1", conn)
                    ModVarGen.CANT_PREG_BCO_JEDUCE_ESP = Convert.ToInt32(cmd.ExecuteScalar())
                End Using

                ' Contar Bibliografía (Tpreg = 2)
                Using cmd As New OleDbCommand("SELECT COUNT(*) FROM [Bco_ESPECIALIDAD] WHERE [Id_Tpreg] = 2", conn)
                    ModVarGen.CANT_PREG_BCO_BIBLIO_ESP = Convert.ToInt32(cmd.ExecuteScalar())
                End Using
            End Using
        Catch ex As Exception
            Debug.WriteLine($"Error contando ES: {ex.Message}")
        End Try

        ' ----- INGLÉS
        Try
            Dim StrConnIR As String = ModVarGen.CONSTRING + ModVarGen.DATOS_BD_IR + ModVarGen.JETOLE + ModVarGen.PwdKey

            Using conn As New OleDbConnection(StrConnIR)
                conn.Open()

                ' Contar Educación (Tpreg = 1)
                Using cmd As New OleDbCommand("SELECT COUNT(*) FROM [Bco_INGLÉS] WHERE [Id_Tpreg] = 1", conn)
                    ModVarGen.CANT_PREG_BCO_JEDUCE_INGLES = Convert.ToInt32(cmd.ExecuteScalar())
                End Using

                ' Contar Bibliografía (Tpreg = 2)
                Using cmd As New OleDbCommand("SELECT COUNT(*) FROM [Bco_INGLÉS] WHERE [Id_Tpreg] = 2", conn)
                    ModVarGen.CANT_PREG_BCO_BIBLIO_INGLES = Convert.ToInt32(cmd.ExecuteScalar())
                End Using

                ' Contar Educación (Tpreg = 1)
                Using cmd As New OleDbCommand("SELECT COUNT(*) FROM [Bco_RRGG] WHERE [Id_Tpreg] = 1", conn)
                    ' The RRGG bank is counted on the same connection as the English bank, so it
                    ' is read from the DATOS_BD_IR database.
                    ModVarGen.CANT_PREG_BCO_JEDUCE_RRGG = Convert.ToInt32(cmd.ExecuteScalar())
                End Using

                ' Contar Bibliografía (Tpreg = 2)
                Using cmd As New OleDbCommand("SELECT COUNT(*) FROM [Bco_RRGG] WHERE [Id_Tpreg] = 2", conn)
                    ModVarGen.CANT_PREG_BCO_BIBLIO_RRGG = Convert.ToInt32(cmd.ExecuteScalar())
                End Using
            End Using
        Catch ex As Exception
            Debug.WriteLine($"Error contando IR: {ex.Message}")
        End Try

    End Sub

    ''' <summary>
    ''' Holds one row of xT_Cand_Exam_Asig: the subject, its number of questions, its coefficient
    ''' and its detail text.
    ''' </summary>
    Public Class AsignaturaInfo
        Public Property Asig As String
        Public Property CantPreg As Integer
        Public Property Coef As Double
        Public Property Detalle As String
    End Class
    ''' <summary>
    ''' Returns all subject rows for the given candidate and exam type. Unlike
    ''' CargaAsignaturaxGrado, the filter values come from the arguments, not from ModVarGen.
    ''' </summary>
    Public Function ObtenerAsignaturasPorCandidatoYTipoExamen(candidato As String, tExam As String) As List(Of AsignaturaInfo)
        Dim lista As New List(Of AsignaturaInfo)
        Dim conStr As String = ModVarGen.CONSTRING + ModVarGen.DATOS_BD_IR + ModVarGen.JETOLE + ModVarGen.PwdKey
        Dim sqlStr As String = "SELECT Asig, Cant_preg, Coef, Detalle FROM xT_Cand_Exam_Asig WHERE Candidato = @Candidato AND T_Exam = @TExam"

        Try
            Using con As New OleDbConnection(conStr)
                Using cmd As New OleDbCommand(sqlStr, con)
                    cmd.Parameters.AddWithValue("@Candidato", candidato)
                    cmd.Parameters.AddWithValue("@TExam", tExam)
                    con.Open()
                    Using dr As OleDbDataReader = cmd.ExecuteReader()
                        Do While dr.Read()
                            ' Null columns become an empty string or 0, so every row in the table
                            ' produces one item, even a row with blank fields.
                            Dim asigInfo As New AsignaturaInfo With {
                            .Asig = If(IsDBNull(dr("Asig")), String.Empty, dr("Asig").ToString().Trim()),
                            .CantPreg = If(IsDBNull(dr("Cant_preg")), 0, Convert.ToInt32(dr("Cant_preg"))),
                            .Coef = If(IsDBNull(dr("Coef")), 0, Convert.ToDouble(dr("Coef"))),
                            .Detalle = If(IsDBNull(dr("Detalle")), String.Empty, dr("Detalle").ToString().Trim())
                        }
                            lista.Add(asigInfo)
                        Loop
                    End Using
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(
                $"Error al obtener asignaturas:{vbCrLf}{ex.Message}{vbCrLf}{vbCrLf}" &
                $"Candidato: {candidato}{vbCrLf}" &
                $"Tipo Examen: {tExam}",
                "Error - ObtenerAsignaturasPorCandidatoYTipoExamen",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error)
        End Try
        ' After an error the list still holds the rows read up to that point, so it may be partial
        ' or empty.
        Return lista
    End Function

End Module
