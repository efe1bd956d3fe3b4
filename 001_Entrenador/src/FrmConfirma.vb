''' <summary>
''' Confirmation dialog that clears and focuses its credential fields on load, then on OK adds one
''' to the shared counter EDITAR_CANT when both fields match fixed values, otherwise showing an
''' error.
''' </summary>
Public Class FrmConfirma

    Private Sub FrmConfirma_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Txt_Username1.Text = ""
        Txt_Passwod1.Text = ""
        Txt_Username1.Select()
    End Sub

    Private Sub OK_Click(sender As System.Object, e As System.EventArgs) Handles OK.Click

        If Txt_Username1.Text = "candidato" And Txt_Passwod1.Text = "1234" Then
            EDITAR_CANT += 1
        Else
            MsgBox("Usuario/Password incorrecto")
        End If
        ' Closing happens on both outcomes, so a wrong entry means the dialog must be reopened to
        ' try again.
        Close()
    End Sub

    Private Sub Cancel_Click(sender As System.Object, e As System.EventArgs) Handles Cancel.Click
        Close()
    End Sub

End Class
