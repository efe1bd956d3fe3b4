' Saves and restores which rows are marked with Nivel = 1 in Access tables whose names start with
' "Bco_". Export lists the user tables from the OleDb schema, keeps those with a Nivel column,
' collects the Id of each row where Nivel = 1, and writes them to a JSON file keyed by table name.
' Import reads that file back and checks that it was written for a database with the same file
' name. It then runs one parameterized UPDATE per table to set Nivel to 1 on those Ids. Problems
' are reported through message boxes and Debug output; only export returns a success flag.
Imports System.Data.OleDb
Imports System.IO
Imports System.Runtime.Serialization.Json
Imports System.Runtime.Serialization

''' <summary>
''' Every member is Shared and there is no stored state, so each export or import opens and disposes
''' its own connection.
''' </summary>
Public NotInheritable Class GestorEstadoGuardadas

    ''' <summary>
    ''' Estructura para la data contract del estado de las guardadas globales.
    ''' </summary>
    <DataContract>
    Private Class EstadoGuardadoGlobal
        ''' <summary>
        ''' Local time when the export ran.
        ''' </summary>
        <DataMember> Public Property Fecha As DateTime
        ''' <summary>
        ''' Only the file name is kept, without its folder, so import accepts the backup for a
        ''' database with the same name in any folder.
        ''' </summary>
        <DataMember> Public Property BaseDeDatos As String
        ''' <summary>
        ''' Key is the table name as the schema reports it, and the value is the list of Id values
        ''' with Nivel = 1. A table is only added when it has at least one such Id.
        ''' </summary>
        <DataMember> Public Property EstadosPorTabla As Dictionary(Of String, List(Of Integer))
    End Class

    ''' <summary>
    ''' Exporta el estado de las guardadas globales ("Bco_") a un archivo JSON.
    ''' Busca por tablas que tienen un campo "Nivel" (1 = guardado).
    ''' </summary>
    Public Shared Function ExportarEstadoGuardadasGlobal(rutaArchivoBD As String, rutaArchivo As String, _
                                                          connectionString As String) As Boolean

        ' Validaciones iniciales
        If Not _
            (Not String.IsNullOrWhiteSpace(rutaArchivoBD) AndAlso Not String.IsNullOrWhiteSpace(rutaArchivo)) OrElse _
            String.IsNullOrWhiteSpace(connectionString) Then
            ' The message is shown when either path is blank or the connection string is blank.
            ' For example, rutaArchivoBD = "" with a valid JSON path makes the AndAlso false, and
            ' the Not turns that into true. If() only replaces Nothing, so a whitespace-only path
            ' is printed as it is.
            MessageBox.Show("Parámetros incompletos para exportar." & vbCrLf & _
                        "Ruta BD: " & If(rutaArchivoBD, "NULL") & vbCrLf & _
                        "Ruta JSON: " & If(rutaArchivo, "NULL"), _
                        "Advertencia", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        ' Verificar que el archivo .accdb existe
        If Not File.Exists(rutaArchivoBD) Then
            ' Existence is checked before the lock test because ArchivoEstaBloqueado also returns
            ' True for a missing file, which would give a misleading "in use" message.
            MessageBox.Show("El archivo de base de datos NO EXISTE: " & vbCrLf & _
                        rutaArchivoBD & vbCrLf & vbCrLf & _
                        "Verifique que la ruta del archivo .accdb es correcta", _
                        "Error - Archivo no encontrado", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        ' Verificar que el archivo NO está bloqueado
        If ArchivoEstaBloqueado(rutaArchivoBD) Then
            ' The check opens and closes the file at once, so it only reflects the moment of the
            ' call.
            MessageBox.Show("El archivo está siendo usado por otro programa " & _
                        "(Access, Visual Studio, etc.):" & vbCrLf & _
                        rutaArchivoBD & vbCrLf & vbCrLf & _
                        "CIERRE todas las aplicaciones que usen este archivo y vuelva a intentar.", _
                        "Error - Archivo en uso", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        ' A zero count at the end means no JSON is written and the function returns False.
        Dim tablasConEstados As Integer = 0
        Dim totalRegistrosMarcados As Integer = 0

        Try
            ' Crear estructura para guardar
            Dim estado As New EstadoGuardadoGlobal With {
                .Fecha = DateTime.Now,
                .BaseDeDatos = Path.GetFileName(rutaArchivoBD),
                .EstadosPorTabla = New Dictionary(Of String, List(Of Integer))
            }

            Using conexion As New OleDbConnection(connectionString)
                ' Intentar abrir conexión con manejo de errores mejorado
                Try
                    ' Opening is wrapped separately so a connection failure gets its own message;
                    ' returning inside the Using still disposes the connection.
                    conexion.Open()
                Catch ex As Exception
                    MessageBox.Show("Error al conectar con la base de datos:" & vbCrLf & vbCrLf & _
                                ex.Message & vbCrLf & vbCrLf & _
                                "Verifique:" & vbCrLf & _
                                "1. Que la cadena de conexión es correcta" & vbCrLf & _
                                "2. Que el archivo .accdb no está corrupto", _
                                "Error de Conexión", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End Try

                ' VERIFICAR ESTRUCTURA de la base de datos con el esquema
                Dim columnas() As String = {Nothing, Nothing, Nothing, "TABLE"}
                ' The four restrictions are catalog, schema, table name and table type. "TABLE"
                ' limits the rows to user tables, leaving out system tables and views.
                Dim schema As DataTable = conexion.GetSchema("Tables", columnas)

                ' Buscar tablas que empiecen con "Bco_"
                For Each row As DataRow In schema.Rows
                    Dim tableName As String = row("TABLE_NAME").ToString()

                    ' Solo procesar tablas que empiezan con "Bco_"
                    If Not tableName.StartsWith("Bco_", StringComparison.OrdinalIgnoreCase) Then
                        Continue For
                    End If

                    ' A failure in one table is swallowed so the remaining tables are still
                    ' exported.
                    Try
                        ' VERIFICAR que la tabla tiene campo "Nivel"
                        Dim tieneCampoNivel As Boolean = TablaContieneCampo(conexion, tableName, "Nivel")

                        If tieneCampoNivel Then
                            ' Guardar IDs con Nivel = 1
                            Dim idsGuardados As List(Of Integer) = ObtenerIdsGuardados(conexion, tableName, "Nivel")

                            ' Tables with no marked rows are left out of the JSON, so import never
                            ' touches them.
                            If idsGuardados.Count > 0 Then
                                estado.EstadosPorTabla.Add(tableName, idsGuardados)
                                tablasConEstados += 1
                                totalRegistrosMarcados += idsGuardados.Count
                            End If
                        End If

                    Catch ex As Exception
                        'Error con la tabla
                    End Try
                Next
            End Using

            ' Guardar JSON si hay datos
            If tablasConEstados = 0 Then
                ' Returns False without any message when no table has marked rows, which the
                ' caller sees the same way as a failed export.
                Return False
            Else
                ' Crear directorio si no existe
                Directory.CreateDirectory(Path.GetDirectoryName(rutaArchivo))

                ' A bare file name with no folder gives an empty directory name, which
                ' CreateDirectory rejects; that exception reaches the outer Catch. The serializer
                ' writes the Dictionary as an array of Key/Value objects.
                Dim serializer As New DataContractJsonSerializer(GetType(EstadoGuardadoGlobal))
                ' FileMode.Create truncates an existing backup, so a new export replaces the
                ' previous one entirely.
                Using fs As New FileStream(rutaArchivo, FileMode.Create, FileAccess.Write, FileShare.None)
                    serializer.WriteObject(fs, estado)
                End Using

                Return True
            End If

        Catch ex As Exception
            ' Handles schema, directory and serialization errors; connection errors were already
            ' handled above.
            Debug.WriteLine($"ERROR EXPORTAR: {ex.ToString()}")

            MessageBox.Show($"Error al exportar estado:{vbCrLf}{vbCrLf}{ex.Message}{vbCrLf}{vbCrLf}",
                            "❌ Error de Exportación",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)

            Return False
        End Try
    End Function

    ''' <summary>
    ''' Verifica si un archivo está bloqueado (usado por Access, VS, etc.)
    ''' </summary>
    Private Shared Function ArchivoEstaBloqueado(ruta As String) As Boolean
        Try
            ' Asking for FileShare.None fails if any other process has the file open in any mode.
            Using fs = File.Open(ruta, FileMode.Open, FileAccess.Read, FileShare.None)
                Return False ' No está bloqueado
            End Using
        Catch
            ' Any exception counts as locked, including a missing file or denied access.
            Return True ' Está bloqueado
        End Try
    End Function

    ''' <summary>
    ''' Verifica si una tabla tiene un campo específico
    ''' </summary>
    Private Shared Function TablaContieneCampo(conn As OleDbConnection, tabla As String, _
    campo As String) As Boolean
        Try
            ' Table name is the third restriction, which gives one schema row per column of that
            ' table.
            Dim columnas() As String = {Nothing, Nothing, tabla, Nothing}
            Dim esquema As DataTable = conn.GetSchema("Columns", columnas)

            For Each fila As DataRow In esquema.Rows
                ' The name comparison ignores case, so a column called "nivel" also counts.
                If fila("COLUMN_NAME").ToString().Equals(campo, StringComparison.OrdinalIgnoreCase) Then
                    Return True
                End If
            Next

            Return False
        Catch
            ' A schema error is treated as "no such column", so the caller skips the table.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Obtiene los IDs de registros marcados con Nivel = 1
    ''' </summary>
    Private Shared Function ObtenerIdsGuardados(conn As OleDbConnection, tabla As String, _
    campo As String) As List(Of Integer)

        Dim ids As New List(Of Integer)

        Try
            ' Nombres con corchete de cierre no son válidos en Access
            If tabla.Contains("]") OrElse campo.Contains("]") Then
                ' The empty list makes the export treat the table as having no marked rows.
                Return ids
            End If

            ' The table must have a column named Id. If it does not, ExecuteReader throws, and the
            ' Catch below returns an empty list.
            Dim sql As String = $"SELECT Id FROM [{tabla}] WHERE [{campo}] = 1"

            Using cmd As New OleDbCommand(sql, conn)
                ' Establecido en NIVEL = 1

                Using reader As OleDbDataReader = cmd.ExecuteReader()
                    While reader.Read()
                        ' A null Id makes Convert.ToInt32 throw. Ids read before that point stay
                        ' in the list, so the caller can get a partial result.
                        ids.Add(Convert.ToInt32(reader("Id")))
                    End While
                End Using
            End Using

        Catch ex As Exception
            ' The error is only logged; the caller receives whatever was collected so far.
            Debug.WriteLine($"Error obtener IDs de {tabla}: {ex.Message}")
        End Try

        Return ids
    End Function

    ''' <summary>
    ''' Actualiza el campo "Nivel" a 1 en los registros por IDs específicos
    ''' </summary>
    Private Shared Function ActualizarNivelRegistros(conn As OleDbConnection, tabla As String, _
    campo As String, ids As List(Of Integer)) As Integer

        If ids.Count = 0 Then
            ' Returning early avoids building "IN ()", which is not valid SQL.
            Return 0
        End If

        Try
            ' Nombres con corchete de cierre no son válidos en Access
            If tabla.Contains("]") OrElse campo.Contains("]") Then
                Return 0
            End If

            ' Crear parámetros para cada ID
            Dim parameterPlaceholders As New List(Of String)
            ' Three Ids give "@Id0,@Id1,@Id2" in the IN clause.
            For i As Integer = 0 To ids.Count - 1
                parameterPlaceholders.Add($"@Id{i}")
            Next

            Dim parameterString As String = String.Join(",", parameterPlaceholders)
            Dim sql As String = _
        $"UPDATE [{tabla}] SET [{campo}] = 1 WHERE Id IN ({parameterString})"

            Using cmd As New OleDbCommand(sql, conn)
                ' Añadir parámetros
                For i As Integer = 0 To ids.Count - 1
                    ' OleDb binds parameters by position, not by name, so they must be added in
                    ' the same ascending order as the placeholders were written.
                    cmd.Parameters.AddWithValue($"@Id{i}", ids(i))
                Next

                ' The count of affected rows goes back to the import loop; Ids that no longer
                ' exist simply add nothing to it.
                Return cmd.ExecuteNonQuery()
            End Using

        Catch ex As Exception
            Debug.WriteLine($"Error actualizando {tabla}: {ex.Message}")
            ' A failure is shown to the user, and 0 is returned so the import continues with the
            ' next table.
            MessageBox.Show($"No se restauraron las guardadas de {tabla}:{vbCrLf}{ex.Message}", "Advertencia", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Importa el estado de las guardadas globales desde un archivo JSON.
    ''' </summary>
    Public Shared Sub ImportarEstadoGuardadasGlobal(rutaArchivoBD As String, rutaArchivo As String, _
    connectionString As String)

        ' Validaciones iniciales
        If Not _
            (Not String.IsNullOrWhiteSpace(rutaArchivoBD) AndAlso Not String.IsNullOrWhiteSpace(rutaArchivo)) OrElse _
            String.IsNullOrWhiteSpace(connectionString) Then
            ' The same blank-parameter rule as export applies.
            MessageBox.Show("Parámetros incompletos para importar.", "Advertencia", _
                        MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        ' Only the JSON file is checked here; the database file is checked after the name
        ' comparison.
        If Not File.Exists(rutaArchivo) Then
            'No hay backup
            MessageBox.Show("Archivo de backup no encontrado." & vbCrLf & rutaArchivo, "Advertencia", _
                        MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        Try
            ' Leer archivo JSON
            Dim serializer As New DataContractJsonSerializer(GetType(EstadoGuardadoGlobal))
            Dim estado As EstadoGuardadoGlobal

            Using fs As New FileStream(rutaArchivo, FileMode.Open, FileAccess.Read, FileShare.Read)
                ' A malformed file throws here and ends in the general error message. A file
                ' without EstadosPorTabla leaves it Nothing, and the loop below then throws into
                ' the same Catch.
                estado = DirectCast(serializer.ReadObject(fs), EstadoGuardadoGlobal)
            End Using

            ' Verificar que sea la misma BD
            If estado.BaseDeDatos <> Path.GetFileName(rutaArchivoBD) Then
                MessageBox.Show($"El backup es para '{estado.BaseDeDatos}', " & _
                                $"pero la actual es '{Path.GetFileName(rutaArchivoBD)}'.", _
                                "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            ' Verificar que el archivo existe antes de conectar
            If Not File.Exists(rutaArchivoBD) Then
                MessageBox.Show($"La base de datos NO EXISTE:{vbCrLf}{rutaArchivoBD}", _
                                "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            Using conn As New OleDbConnection(connectionString)
                ' Unlike export, a failed open goes straight to the general Catch at the end.
                conn.Open()

                ' Actualizar cada tabla
                Dim tablasActualizadas As Integer = 0
                Dim registrosActualizados As Integer = 0

                ' A table listed in the backup but no longer present makes its UPDATE fail inside
                ' ActualizarNivelRegistros, which warns and returns 0.
                For Each kvp In estado.EstadosPorTabla
                    Dim tableName As String = kvp.Key
                    Dim idsGuardados As List(Of Integer) = kvp.Value

                    Dim actualizados As Integer
                    ' Only sets Nivel to 1 on the listed Ids; rows already at 1 but missing from
                    ' the backup are left unchanged, so the import adds marks rather than
                    ' replacing them.
                    actualizados = ActualizarNivelRegistros(conn, tableName, "Nivel", idsGuardados)

                    If actualizados > 0 Then
                        tablasActualizadas += 1
                        registrosActualizados += actualizados
                    End If
                Next

            End Using

        Catch ex As Exception
            MessageBox.Show($"Error al importar:{vbCrLf}{ex.Message}", "Error", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
