Public Class Frm_Dtva
    Private currentImageIndex As Integer = 0

    ' Array to store images
    Private images() As Image = {My.Resources.dtva1, My.Resources.dtva2, My.Resources.dtva3, My.Resources.dtva4, My.Resources.dtva5}

    Private Sub Frm_Dtva_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Show the first image when the form loads
        ShowCurrentImage()
    End Sub

    Private Sub ShowCurrentImage()
        ' Display the current image
        PictureBox1.Image = images(currentImageIndex)
        UpdateIndicator()
    End Sub

    Private Sub UpdateIndicator()
        ' Update the indicator label
        lblIndicator.Text = $"{currentImageIndex + 1} de {images.Length}"
    End Sub

    Public Sub NextImage()
        ' Increment the image index
        currentImageIndex = (currentImageIndex + 1) Mod images.Length

        ' Show the next image
        ShowCurrentImage()
    End Sub

    Public Sub PreviousImage()
        ' Decrement the image index
        currentImageIndex = (currentImageIndex - 1 + images.Length) Mod images.Length

        ' Show the previous image
        ShowCurrentImage()
    End Sub

    Private Sub Frm_Dtva_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Right
                ' Next image on right arrow key press
                NextImage()
            Case Keys.Left
                ' Previous image on left arrow key press
                PreviousImage()
        End Select
    End Sub

    Private Sub Controles_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles btnAnterior.PreviewKeyDown, btnSiguiente.PreviewKeyDown, Link_JEDUCE.PreviewKeyDown
        ' Left and Right would move the focus between the controls; as input keys they reach the
        ' form's KeyDown (KeyPreview).
        If e.KeyCode = Keys.Left OrElse e.KeyCode = Keys.Right Then e.IsInputKey = True
    End Sub

    Private Sub Link_JEDUCE_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Link_JEDUCE.LinkClicked
        ' Direccion web de la dtva
        System.Diagnostics.Process.Start("https://drive.google.com/drive/folders/YOUR_FOLDER_ID")

    End Sub

    Private Sub btnAnterior_Click(sender As Object, e As EventArgs) Handles btnAnterior.Click
        PreviousImage()
    End Sub

    Private Sub btnSiguiente_Click(sender As Object, e As EventArgs) Handles btnSiguiente.Click
        NextImage()
    End Sub

    Private Sub Frm_Dtva_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        CerrarDialogo(Me)
    End Sub

End Class
