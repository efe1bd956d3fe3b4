Imports System.Data.OleDb

Public Class Frm_ZAbreviaturas
    Private _tablaCompleta As DataTable
    Dim CadenaConexionAbrev As String = CONSTRING & DATOS_BD_IR & JETOLE & PwdKey
    Private WithEvents timerBusqueda As New Timer With {.Interval = 300} 'para no ejecutar la búsqueda en cada pulsación de tecla

    Private Sub Frm_ZAbreviaturas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CargarDGVZAbreviaturasAsync()
    End Sub

    Private Function ObtenerDatos() As DataTable
        Dim dt As New DataTable()

        ' Fill opens and closes the connection itself. The Using blocks release it even if Fill
        ' throws.
        Using con As New OleDbConnection(CadenaConexionAbrev)
            Dim query As String = "SELECT Id, Palabra, Abrev, Reglamento, Obs FROM zAbreviaturas ORDER BY Id ASC"

            Using da As New OleDbDataAdapter(query, con)
                da.Fill(dt)
            End Using
        End Using

        Return dt
    End Function

    ' Evento TextChanged para el campo de búsqueda
    Private Sub txtBuscar_TextChanged(sender As Object, e As EventArgs) Handles txtBuscar.TextChanged
        ' Stopping and restarting resets the 300 ms countdown, so the filter runs only once the
        ' user pauses typing.
        timerBusqueda.Stop()
        timerBusqueda.Start()
    End Sub

    Private Sub timerBusqueda_Tick(sender As Object, e As EventArgs) Handles timerBusqueda.Tick
        ' Stopped first so each pause triggers a single filter pass rather than one every 300 ms.
        timerBusqueda.Stop()
        AplicarFiltro()
    End Sub

    Private Sub AplicarFiltro()
        ' Returns until the async load has set the table, so typing before then filters nothing.
        If _tablaCompleta Is Nothing Then Return

        ' The grid is bound to the table, so it shows this default view. Setting RowFilter narrows
        ' the grid without querying the database again.
        Dim filtro As DataView = _tablaCompleta.DefaultView
        Dim textoBusqueda As String = txtBuscar.Text.Trim()

        If textoBusqueda = "" Then
            filtro.RowFilter = "" ' Eliminar el filtro si el campo de búsqueda está vacío
        Else
            ' Doubling quotes keeps the text inside the filter's string literal.
            textoBusqueda = textoBusqueda.Replace("'", "''") ' Escapar comillas simples
            ' Escapar los comodines del operador LIKE
            Dim sb As New System.Text.StringBuilder()
            For Each c As Char In textoBusqueda
                ' Wrapping these in brackets makes LIKE treat them as literal characters. For
                ' example, "50%" becomes "50[%]".
                If c = "["c OrElse c = "]"c OrElse c = "*"c OrElse c = "%"c Then
                    sb.Append("[").Append(c).Append("]")
                Else
                    sb.Append(c)
                End If
            Next
            textoBusqueda = sb.ToString()
            filtro.RowFilter = $"Palabra LIKE '%{textoBusqueda}%' OR Abrev LIKE '%{textoBusqueda}%'"
        End If
    End Sub


    ' Evento DataBindingComplete para aplicar estilos una vez que los datos se hayan cargado
    Private Sub dgvAbreviaturas_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dgvAbreviaturas.DataBindingComplete
        AplicarEstilosDataGridView()
    End Sub


    Private Sub AplicarEstilosDataGridView()
        ' Ocultar la columna "Obs"
        If dgvAbreviaturas.Columns.Contains("Obs") Then
            dgvAbreviaturas.Columns("Obs").Visible = False
        End If

        ' Centrar los encabezados de las columnas
        dgvAbreviaturas.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' Eliminar el número de filas
        dgvAbreviaturas.RowHeadersVisible = False

        ' Estilo alternado a las filas AliceBlue
        dgvAbreviaturas.AlternatingRowsDefaultCellStyle.BackColor = Color.AliceBlue

        ' Colores de celda (letras en negro y fondo en blanco) y de selección
        dgvAbreviaturas.DefaultCellStyle.ForeColor = Color.Black
        dgvAbreviaturas.DefaultCellStyle.BackColor = Color.White
        dgvAbreviaturas.DefaultCellStyle.SelectionBackColor = Color.SteelBlue
        dgvAbreviaturas.DefaultCellStyle.SelectionForeColor = Color.White


        ' Ajusta el ancho de las columnas
        If dgvAbreviaturas.Columns.Contains("Id") Then
            dgvAbreviaturas.Columns("Id").Width = 35
        End If

        If dgvAbreviaturas.Columns.Contains("palabra") Then
            dgvAbreviaturas.Columns("palabra").HeaderText = "Término"
            dgvAbreviaturas.Columns("palabra").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgvAbreviaturas.Columns("palabra").Width = 320
            dgvAbreviaturas.Columns("palabra").DefaultCellStyle.WrapMode = DataGridViewTriState.True
        End If

        If dgvAbreviaturas.Columns.Contains("Abrev") Then
            dgvAbreviaturas.Columns("Abrev").HeaderText = "Abreviatura"
            dgvAbreviaturas.Columns("Abrev").Width = 100
        End If

        If dgvAbreviaturas.Columns.Contains("Reglamento") Then
            dgvAbreviaturas.Columns("Reglamento").HeaderText = "Reglamento"
            dgvAbreviaturas.Columns("Reglamento").Width = 200
        End If

        ' Ajustar el alto de las filas según el contenido
        dgvAbreviaturas.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCells

        ' Evitar que el usuario cambie el tamaño y/o el orden de las columnas
        dgvAbreviaturas.AllowUserToOrderColumns = False
        dgvAbreviaturas.AllowUserToResizeColumns = False
        dgvAbreviaturas.AllowUserToResizeRows = False
        dgvAbreviaturas.AllowUserToAddRows = False

        ' Seleccionar toda la fila al hacer clic 
        dgvAbreviaturas.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        ' Deshabilitar la edición directa en todas las celdas
        dgvAbreviaturas.EditMode = DataGridViewEditMode.EditProgrammatically

    End Sub

    Private Sub Btn_Cerrar_Click(sender As Object, e As EventArgs) Handles Btn_Cerrar.Click
        Dispose()
    End Sub

    ' Esta funcion es para que se llene del datagridview de antes los datos 21/01/2025
    Public Async Sub CargarDGVZAbreviaturasAsync()
        Try
            ' Ejecutar la carga de datos en un hilo diferente para evitar bloquear la interfaz
            Dim tablaCompletaTemp = Await Task.Run(Function() ObtenerDatos())

            ' Assigned only after a successful fill, so AplicarFiltro never sees a partly loaded
            ' table.
            _tablaCompleta = tablaCompletaTemp

            ' Mostrar los datos en el DataGridView
            dgvAbreviaturas.SuspendLayout()
            dgvAbreviaturas.DataSource = _tablaCompleta
            dgvAbreviaturas.ResumeLayout()
        Catch ex As Exception
            ' This is an Async Sub, so nothing awaits it. Errors are reported here rather than
            ' left to escape.
            MessageBox.Show("Error al cargar los datos: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
