''' <summary>
''' Dialog with an embedded browser and a two-picture switch bound to the shared NIVELPREG: on load
''' the visible picture and label follow its value, and clicking either picture swaps to the other
''' and writes 1 or 0 back. After each page loads, a script blocks selection, copy, cut and the
''' context menu, and pressing Ctrl+C shows a notice.
''' </summary>
Public Class Msj_Correcto
    Private Sub Msj_Correcto_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The minimum and starting sizes are equal, so the form opens at its smallest allowed size
        ' and can only grow.
        Me.MinimumSize = New Size(806, 367)
        Pic_NoGuardado.Cursor = Cursors.Hand
        Pic_Guardado.Cursor = Cursors.Hand
        WB__Ref_Tradu.IsWebBrowserContextMenuEnabled = False
        Me.Size = New Size(806, 367) ' Ancho, altura
        ' Only the value 1 counts as saved; 0 or any other value shows the not-saved picture.
        If NIVELPREG = 1 Then
            Pic_Guardado.Visible = True
            Pic_NoGuardado.Visible = False
            Lb_Msj_Slidebutton.Text = "Guardada"
        Else
            Pic_Guardado.Visible = False
            Pic_NoGuardado.Visible = True
            Lb_Msj_Slidebutton.Text = "No guardada"
        End If
    End Sub

    Private Sub WB__Ref_Tradu_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WB__Ref_Tradu.DocumentCompleted

        ' The handlers live on the loaded document's body, so they are set again after every
        ' completed navigation; the check skips the case where no document exists.
        If WB__Ref_Tradu.Document IsNot Nothing Then
            ' Deshabilitar clic derecho y selección
            Dim script As String = "
                document.body.onselectstart = function() { return false; };
                document.body.oncopy = function() { return false; };
                document.body.oncut = function() { return false; };
                document.body.oncontextmenu = function() { return false; };
            "
            WB__Ref_Tradu.Document.InvokeScript("eval", New Object() {script})
        End If

    End Sub
    Private Sub WB__Ref_Tradu_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles WB__Ref_Tradu.PreviewKeyDown
        If e.Control AndAlso e.KeyCode = Keys.C Then
            e.IsInputKey = False
            MsgBox("Copiar está deshabilitado", vbInformation, Nothing)
        End If
    End Sub

    Private Sub Msj_Correcto_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        StartPosition = FormStartPosition.CenterParent
    End Sub

    Private Sub Btn_RC_Cerrar_Click(sender As Object, e As EventArgs) Handles Btn_RC_Cerrar.Click
        CerrarDialogo(Me)
    End Sub

    Private Sub Pic_NoGuardado_Click(sender As Object, e As EventArgs) Handles Pic_NoGuardado.Click
        Pic_NoGuardado.Visible = False
        Pic_Guardado.Visible = True
        ' The new value goes straight into the shared field and stays after the dialog closes;
        ' nothing else is stored here.
        NIVELPREG = 1
        Lb_Msj_Slidebutton.Text = "Guardada"
    End Sub

    Private Sub Pic_Guardado_Click(sender As Object, e As EventArgs) Handles Pic_Guardado.Click
        Pic_Guardado.Visible = False
        Pic_NoGuardado.Visible = True
        NIVELPREG = 0
        Lb_Msj_Slidebutton.Text = "No guardada"
    End Sub
End Class
