' Edits, one row at a time, the table named by TABLA_REF through a single OleDb connection that
' each database method opens on entry and closes on exit. On load it clears the fields, counts the
' rows into Totalreg and shows the row with Id 1. The navigation buttons move ID_REG within 1 to
' Totalreg and reload that row, first saving the current one when automatic saving is checked.
' RB_estado holds the checkbox state that the update writes to the RB column, and the public flags
' PARR_UPDATE and REG_UPDATE are set once an update runs without error.
Imports System.Data.OleDb

Public Class Frm_Editor_Reg
    ''' <summary>
    ''' Built from module-level settings and shared by every query in the form, so a method must
    ''' close it before another method opens it again.
    ''' </summary>
    Dim Data_conActual As New OleDbConnection(CONSTRING & DATOS_BD_ACTUAL & JETOLE & PwdKey)
    Dim Data_comR As New OleDbCommand
    ''' <summary>
    ''' 1 marks the row as a reference and 0 does not; it is set both when a row loads and when the
    ''' checkbox changes.
    ''' </summary>
    Dim RB_estado As Integer
    Public PARR_UPDATE As Boolean
    Public ID_REG As Integer
    Public REG_UPDATE As Boolean
    Public Totalreg As Integer

    Private Sub Frm_Editor_Reg_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Navigation treats Id values as running from 1 up to the row count.
        ID_REG = 1
        PARR_UPDATE = False
        LimpiarDatos_RegRef()
        CuentaRegistros()
        CargarDatos_Ref(ID_REG)
    End Sub

    Private Sub CuentaRegistros()
        Data_conActual.Open()
        Try
            Dim dataTable As DataTable = New DataTable()
            ' The row count comes from filling a table with every row, not from a COUNT query.
            myDa = New OleDbDataAdapter("Select * FROM " & TABLA_REF, Data_conActual)
            myDa.Fill(dataTable)
            Totalreg = dataTable.Rows.Count
            Lb_TotReg.Text = Totalreg.ToString & " Registros"
        Catch ex As Exception
            MsgBox(ex.Message & " CuentaRegistros")
        End Try
        Data_conActual.Close()
    End Sub

    Public Sub CargarDatos_Ref(id As String)
        Data_conActual.Open()
        Try
            Data_comR = New OleDbCommand("Select * FROM " & TABLA_REF & " WHERE Id = ?", Data_conActual)
            ' The id arrives as a String, so callers passing ID_REG convert the Integer to text
            ' and CInt converts it back.
            Data_comR.Parameters.AddWithValue("@Id", CInt(id))
            Dim lee As OleDbDataReader
            lee = Data_comR.ExecuteReader
            ' If no row has this Id, the fields keep the previous row's values.
            If lee.HasRows = True Then
                lee.Read()
                Txt_Id.Text = (lee.Item(0).ToString)
                Txt_Id_Parr.Text = (lee.Item(1).ToString)
                ' Columns are read by position: 0 Id, 1 Id_Parr, 2 RB, 3 Cap, 4 Secc, 5 Parr, 6
                ' Detalle.
                RB_estado = (lee.Item(2).ToString)
                ' Changing Checked here also raises CheckedChanged, which sets the detail
                ' background colour.
                If RB_estado = 1 Then
                    Chk_RB.Checked = True
                    Chk_RB.Text = "Es Referencia"
                Else
                    Chk_RB.Checked = False
                    Chk_RB.Text = "No es Referencia"
                End If
                Txt_Cap.Text = (lee.Item(3).ToString)
                Txt_Secc.Text = (lee.Item(4).ToString)
                Txt_Parr.Text = (lee.Item(5).ToString)
                Txt_Detalle.Text = (lee.Item(6).ToString)
            End If
            Cmb_Titulo.Text = TABLA_REF
        Catch ex As Exception
            MsgBox(ex.Message & " CargarDatos_Ref")
        End Try
        Data_conActual.Close()
    End Sub

    Private Sub LimpiarDatos_RegRef()
        Txt_Id.Clear()
        Txt_Id_Parr.Clear()
        Cmb_Titulo.Text = ""
        Txt_Cap.Clear()
        Txt_Secc.Clear()
        Txt_Parr.Clear()
        Txt_Detalle.Clear()
        Txt_Ir_a.Clear()
    End Sub

    Private Sub Chk_RB_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_RB.CheckedChanged
        If Chk_RB.Checked = True Then
            Chk_RB.Text = "Es Referencia"
            RB_estado = 1
            Txt_Detalle.BackColor = Color.LemonChiffon
        Else
            RB_estado = 0
            Chk_RB.Text = "No es Referencia"
            Txt_Detalle.BackColor = Color.White
        End If
    End Sub

    Private Sub ActualizaReferencia()
        Data_conActual.Open()
        Try
            ' OleDb binds the ? markers by position, so the AddWithValue calls below must stay in
            ' this order; their names are ignored.
            Dim updateRegistro As String = "UPDATE " & TABLA_REF &
                " SET Id_Parr=?, " &
                " RB=?," &
                " Cap=?," &
                " Secc=?," &
                " Parr=?," &
                " Detalle=? Where Id=?"
            Dim comreg As New OleDbCommand(updateRegistro, Data_conActual)
            comreg.Parameters.AddWithValue("@Id_Parr", Trim(Txt_Id_Parr.Text))
            comreg.Parameters.AddWithValue("@RB", RB_estado)
            comreg.Parameters.AddWithValue("@Cap", Trim(Txt_Cap.Text))
            comreg.Parameters.AddWithValue("@Secc", Trim(Txt_Secc.Text))
            comreg.Parameters.AddWithValue("@Parr", Trim(Txt_Parr.Text))
            ' RTrim keeps the leading spaces in the detail, which the clipboard space buttons
            ' supply, while the other fields are trimmed on both sides.
            comreg.Parameters.AddWithValue("@Detalle", RTrim(Txt_Detalle.Text))
            ' The row written is ID_REG, not the Id shown in Txt_Id, so saving must happen before
            ' ID_REG changes.
            comreg.Parameters.AddWithValue("@Id", ID_REG)
            comreg.ExecuteNonQuery()

            ' During automatic saving the confirmation is skipped, so stepping through rows does
            ' not stop on every save.
            If Chk_GrabaAutomatic.Checked = False Then
                MsgBox("El registro se actualizó correctamente")
            End If
            PARR_UPDATE = True
            REG_UPDATE = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Data_conActual.Close()
    End Sub

    Private Sub Btn_Grabar_Ref_Click(sender As Object, e As EventArgs) Handles Btn_Grabar_Ref.Click
        ActualizaReferencia()
    End Sub

    Private Sub Btn_Siguiente_Click(sender As Object, e As EventArgs) Handles Btn_Siguiente.Click
        ' With Totalreg 10 and ID_REG 10, nothing is saved and the last-row message appears. With
        ' ID_REG 9, row 9 is saved if automatic saving is on, and then row 10 loads.
        If ID_REG < Totalreg Then
            If Chk_GrabaAutomatic.Checked = True Then
                ActualizaReferencia()
            End If
            ID_REG += 1
            CargarDatos_Ref(ID_REG)
            Txt_Ir_a.Text = ID_REG
        Else
            MsgBox("Es el último registro")
        End If
    End Sub

    Private Sub Btn_Atras_Click(sender As Object, e As EventArgs) Handles Btn_Atras.Click
        If ID_REG > 1 Then
            If Chk_GrabaAutomatic.Checked = True Then
                ActualizaReferencia()
            End If
            ID_REG -= 1
            CargarDatos_Ref(ID_REG)
            Txt_Ir_a.Text = ID_REG
        End If
    End Sub

    Private Sub Btn_Ir_aRegistro_Click(sender As Object, e As EventArgs) Handles Btn_Ir_aRegistro.Click
        If Txt_Ir_a.TextLength > 0 Then
            ' The text is compared as a number from 1 to Totalreg. KeyPress lets only digits and
            ' control keys in, but pasted text can be anything.
            If IsNumeric(Txt_Ir_a.Text) AndAlso Txt_Ir_a.Text >= 1 AndAlso Txt_Ir_a.Text <= Totalreg Then
                ' The text converts implicitly to Integer. For example, "3" with Totalreg 10 loads
                ' row 3, and no automatic save takes place on this path.
                ID_REG = Txt_Ir_a.Text
                CargarDatos_Ref(ID_REG)
                Txt_Ir_a.SelectAll()
            Else
                MsgBox("el número esta fuera de rango")
                ' After an out-of-range entry the box is reset to the last row number.
                Txt_Ir_a.Text = Totalreg
            End If
        End If
    End Sub

    Private Sub Txt_Ir_a_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Ir_a.KeyPress
        ' Setting Handled to True drops the key, so only digits and control keys such as Backspace
        ' reach the box.
        e.Handled = Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar)
    End Sub

    Private Sub Txt_Ir_a_MouseDown(sender As Object, e As MouseEventArgs) Handles Txt_Ir_a.MouseDown
        Txt_Ir_a.SelectAll()
    End Sub

    Private Sub Txt_Ir_a_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Ir_a.KeyDown
        Select Case e.KeyData
            Case Keys.Enter
                ' Enter in the box acts like clicking the go-to button.
                Btn_Ir_aRegistro.PerformClick()
        End Select
    End Sub

    Private Sub Btn_Tab_x_Esp_Click(sender As Object, e As EventArgs) Handles Btn_Tab_x_Esp.Click
        Txt_Detalle.Text = Replace(Txt_Detalle.Text, Chr(9), " ") 'Chr(9) ascii para tabulador por espacio
    End Sub

    Private Sub Btn_2_Espacios_Click(sender As Object, e As EventArgs) Handles Btn_2_Espacios.Click
        ' These buttons each put a fixed run of spaces (2, 6, 11 or 16) on the clipboard, to be
        ' pasted as indentation into the detail.
        Clipboard.Clear()
        Clipboard.SetText("  ")
    End Sub

    Private Sub Btn_6_Espacios_Click(sender As Object, e As EventArgs) Handles Btn_6_Espacios.Click
        Clipboard.Clear()
        Clipboard.SetText("      ")
    End Sub

    Private Sub Btn_11_Espacios_Click(sender As Object, e As EventArgs) Handles Btn_11_Espacios.Click
        Clipboard.Clear()
        Clipboard.SetText("           ")
    End Sub

    Private Sub Btn_16_Espacios_Click(sender As Object, e As EventArgs) Handles Btn_16_Espacios.Click
        Clipboard.Clear()
        Clipboard.SetText("                ")
    End Sub

    Private Sub Frm_Editor_Reg_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        CerrarDialogo(Me)
    End Sub

    Private Sub Btn_StrFileImagen_Click(sender As Object, e As EventArgs) Handles Btn_StrFileImagen.Click
        Clipboard.Clear()
        Clipboard.SetText("«««RUTA/00»»»")
    End Sub
End Class
