''' <summary>
''' Shows a description of the online trainer with demo sign-in details when the form loads. The
''' accept button only closes it, while the try button opens the login page in the browser, copies
''' the demo password and then closes.
''' </summary>
Public Class Frm_Web
    Private Sub Frm_Web_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The text is set once on load, and its parts are joined with vbCrLf so the page address,
        ' user and password each sit on their own line.
        RTextBoxDescripcion.Text = "Entrenador Web (En línea)" & vbCrLf & "-------------------------" & vbCrLf & "Es una solución para practicar el Banco de Preguntas y la Bibliografía (preguntas recopiladas de años anteriores y confeccionadas de acuerdo a la Ref. Bibliográfica) " & _
            "desde cualquier dispositivo como: PC, Tablet, celular (Android, iPhone, iPad o Mac), requiere internet permanente, permitiendo la movilidad y eliminando los tiempos muertos (esperando el almuerzo, haciendo cola, esperando el inicio de una reunión, viajando en " & _
            "transporte público o provincia, etc.), está disponible por S/30.00, puedes adquirirlo ahora o puedes probar el Demo antes de comprarlo con las siguientes credenciales:" & vbCrLf & vbCrLf & "Pag Web : https://practice-portal.example/login" & vbCrLf & "Usuario   : usuario_demo" & vbCrLf & "Password: <DEMO_PASSWORD>"
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        Me.Close()
    End Sub

    Private Sub Btn_Probar_Click(sender As Object, e As EventArgs) Handles Btn_Probar.Click
        ' If this call throws, the clipboard and close steps below are skipped.
        System.Diagnostics.Process.Start("https://practice-portal.example/login/index.php")
        ' Clearing first leaves only the password on the clipboard, ready to paste on the login
        ' page.
        Clipboard.Clear()
        Clipboard.SetText("<DEMO_PASSWORD>")
        Me.Close()
    End Sub
End Class
