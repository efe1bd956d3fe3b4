''' <summary>
''' Login screen where each field is a pair of text boxes: a prompt box (Txt_Usu, Txt_Contra) shown
''' while the field is empty and a digit-only input box (Txt_Usuario, Txt_Contraseña). The first
''' digit typed into a prompt box hides it and moves that digit into its input box, and emptying an
''' input box brings the prompt back. Pressing Enter in the user field moves focus to the password
''' prompt. Pressing Enter in the password field, or clicking the access image, opens the menu form
''' without checking the credentials.
''' </summary>
Public Class Frm_Simular1_Login

    Private Sub Pic_BtnAcceso_Click(sender As Object, e As EventArgs) Handles Pic_BtnAcceso.Click
        VerificaUsuarioPassword()
    End Sub

    Private Sub Pic_BtnAcceso_MouseEnter(sender As Object, e As EventArgs) Handles Pic_BtnAcceso.MouseEnter
        Me.Pic_BtnAcceso.Image = My.Resources.BtnAcceso1
    End Sub

    Private Sub Pic_BtnAcceso_MouseLeave(sender As Object, e As EventArgs) Handles Pic_BtnAcceso.MouseLeave
        Me.Pic_BtnAcceso.Image = My.Resources.BtnAcceso0
    End Sub
    Private Sub Txt_Contra_Click(sender As Object, e As EventArgs) Handles Txt_Contra.Click
        Me.Txt_Contra.SelectionStart = 0
        Me.Pnl_DatosErroneos.Visible = False
    End Sub

    Private Sub Txt_Contra_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Contra.KeyPress
        ' The digit is copied into the real password box with the caret after it, and the
        ' keystroke is marked handled so the prompt box keeps its own text.
        If IsNumeric(e.KeyChar) Then ' Caracter(es) Numerico(s)
            Me.Txt_Contra.Visible = False
            Me.Txt_Contraseña.Select()
            Me.Txt_Contraseña.Text = e.KeyChar
            Me.Txt_Contraseña.Select(Me.Txt_Contraseña.Text.Length, 0)
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_Contraseña_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Contraseña.KeyPress

        ' Enter is neither a digit nor backspace, so it is suppressed here and still reaches the
        ' check below.
        If Not IsNumeric(e.KeyChar) And e.KeyChar <> vbBack Then
            e.Handled = True 'No dejara pasar los demás caracteres
        End If
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            VerificaUsuarioPassword()
        End If
    End Sub

    Private Sub Txt_Contraseña_TextChanged(sender As Object, e As EventArgs) Handles Txt_Contraseña.TextChanged
        ' Once backspace clears the last digit, the prompt box reappears and takes focus, so the
        ' next digit starts the handoff again.
        If Me.Txt_Contraseña.TextLength = 0 Then
            Me.Txt_Contra.Visible = True
            Me.Txt_Contra.Select()
            Me.Txt_Contra.SelectionStart = 0
        End If
    End Sub

    Private Sub Txt_Usu_Click(sender As Object, e As EventArgs) Handles Txt_Usu.Click
        Me.Txt_Usu.SelectionStart = 0
        Me.Pnl_DatosErroneos.Visible = False
    End Sub
    Private Sub Txt_Usu_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Usu.KeyPress
        If IsNumeric(e.KeyChar) Then ' Caracter(es) Numerico(s)
            Me.Txt_Usu.Visible = False
            Me.Txt_Usuario.Select()
            Me.Txt_Usuario.Text = e.KeyChar
            Me.Txt_Usuario.Select(Me.Txt_Usuario.Text.Length, 0)
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_Usuario_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Usuario.KeyPress
        If Not IsNumeric(e.KeyChar) And e.KeyChar <> vbBack Then
            e.Handled = True 'No dejara pasar los demás caracteres
        End If
        ' Focus goes to the password prompt box, so a digit typed next goes through its handoff.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            Me.Txt_Contra.Select()
        End If
    End Sub
    Private Sub Txt_Usuario_TextChanged(sender As Object, e As EventArgs) Handles Txt_Usuario.TextChanged
        If Me.Txt_Usuario.TextLength = 0 Then
            Me.Txt_Usu.Visible = True
            Me.Txt_Usu.Select()
            Me.Txt_Usu.SelectionStart = 0
        End If
    End Sub

    Private Sub Frm_Simular1_Login_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Txt_Contraseña.Text = ""
        Me.Txt_Usuario.Text = ""
    End Sub
    ''' <summary>
    ''' Whatever the user or password holds, the menu form is shown first and the login form closes
    ''' afterwards.
    ''' </summary>
    Private Sub VerificaUsuarioPassword()
        'Nota: todavía no se pide validar ningun login
        Frm_Simular2_Menu.Show()
        Me.Close()
    End Sub

    Private Sub Lb_VerOcultarPwd_MouseHover(sender As Object, e As EventArgs) Handles Lb_VerOcultarPwd.MouseHover
        ' Chr(0) turns masking off only while the pointer rests on the label; MouseLeave puts "*"
        ' back.
        Me.Txt_Contraseña.PasswordChar = Chr(0)
    End Sub

    Private Sub Lb_VerOcultarPwd_MouseLeave(sender As Object, e As EventArgs) Handles Lb_VerOcultarPwd.MouseLeave
        Me.Txt_Contraseña.PasswordChar = "*"
    End Sub

    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        ' The login form is disposed before the main form is shown.
        Me.Dispose()
        F2_Main.Show()

    End Sub
End Class
