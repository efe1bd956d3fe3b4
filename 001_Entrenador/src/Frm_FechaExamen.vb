' Loads the stored exam date and countdown flag into the form, mirrors the checkbox state in a
' status label, and writes both values back through OleDb when the form closes. The update targets
' only the row whose Id_Examen_Datos is 1, and it also refreshes the shared FECHA_EXAMEN and
' CUENTAREGRESIVA_VER values.
Imports System.Data.OleDb

Public Class Frm_FechaExamen
    Private Sub Frm_FechaExamen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' An empty stored date leaves the picker, checkbox and label at their designer
            ' defaults.
            If FECHA_EXAMEN <> "" Then
                DTp_FechaExamen.Value = FECHA_EXAMEN
                If CUENTAREGRESIVA_VER = 1 Then
                    Chk_CuentaRegresiva.Checked = True
                    Lbl_estado.Text = "Activado"
                Else
                    Chk_CuentaRegresiva.Checked = False
                    Lbl_estado.Text = "Desactivado"
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Function GrabarOpciones(FileBD As String) As Integer
        Try
            ' The shared values are set before the database write, so they keep the new settings
            ' even when the write fails and -1 is returned.
            CUENTAREGRESIVA_VER = If(Chk_CuentaRegresiva.Checked = True, 1, 0)
            FECHA_EXAMEN = Format(DTp_FechaExamen.Value, "general date")
            Dim conStr As String = CONSTRING & FileBD & JETOLE & PwdKey
            Dim sql As String = "UPDATE T_Examen_Datos SET Fecha_Examen = @Fecha, CuentaRegresiva = @Cuenta WHERE Id_Examen_Datos = 1"
            Using cn As New OleDbConnection(conStr)
                Using cmd As New OleDbCommand(sql, cn)
                    ' OleDb binds parameters by position, not by name, so the Add order must match
                    ' the placeholder order in the SQL.
                    cmd.Parameters.Add("@Fecha", OleDbType.Date).Value = FECHA_EXAMEN
                    cmd.Parameters.Add("@Cuenta", OleDbType.Integer).Value = CUENTAREGRESIVA_VER
                    cn.Open()
                    Return cmd.ExecuteNonQuery()  ' Retorna número de filas afectadas
                End Using
            End Using
        Catch ex As Exception
            Debug.WriteLine($"Error GrabarOpciones - BD: {FileBD}, Error: {ex.Message}")
            Return -1
        End Try
    End Function

    Private Sub Chk_CuentaRegresiva_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_CuentaRegresiva.CheckedChanged
        If Chk_CuentaRegresiva.Checked = True Then Lbl_estado.Text = "Activado" Else Lbl_estado.Text = "Desactivado"
    End Sub

    ''' <summary>
    ''' Saves on every close, changed or not, and says so when nothing was saved.
    ''' </summary>
    Private Sub Frm_FechaExamen_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' A result of 0 (no row with Id 1) and -1 (an exception) both show the warning, and the
        ' form still closes.
        If GrabarOpciones(DATOS_BD_IR) < 1 Then MsgBox("No se pudo guardar la fecha del examen", MsgBoxStyle.Exclamation)
        '  el cambio lo hace en la base activa
    End Sub
End Class
