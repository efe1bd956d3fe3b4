''' <summary>
''' Builds a fixed progress dialog in code, with a bar, a status label and a cancel button. The
''' button does not close anything. It only sets Cancelado and changes the label, so the code doing
''' the work must poll Cancelado and stop on its own. ActualizarProgreso can be called from any
''' thread: it re-invokes itself on the UI thread when needed and clamps the percentage before
''' writing it.
''' </summary>
Public Class Frm_Progreso
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts as False and is set to True only by the cancel button's handler.
    ''' </summary>
    Public Property Cancelado As Boolean = False
    Public ProgressBar1 As New ProgressBar()
    Public Label1 As New Label()

    Public Sub New()
        MyBase.New()
        InitializeComponent()

        ' Configurar el formulario
        Me.Text = "Extrayendo archivos..."
        Me.Size = New Size(400, 150)
        Me.StartPosition = FormStartPosition.CenterParent
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ControlBox = False

        ' Configurar la barra de progreso
        ProgressBar1.Location = New Point(12, 25)
        ProgressBar1.Size = New Size(360, 23)
        ProgressBar1.Style = ProgressBarStyle.Continuous
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = 100
        ProgressBar1.Value = 0

        ' Configurar la etiqueta de estado
        Label1.Location = New Point(12, 60)
        Label1.Size = New Size(360, 15)
        Label1.Text = "Iniciando extracción..."

        ' Botón cancelar
        Dim btnCancelar As New Button()
        btnCancelar.Location = New Point(297, 85)
        btnCancelar.Size = New Size(75, 23)
        btnCancelar.Text = "Cancelar"
        AddHandler btnCancelar.Click, Sub()
                                          Cancelado = True
                                          Label1.Text = "Cancelando..."
                                      End Sub

        ' Añadir controles al formulario
        Me.Controls.AddRange({ProgressBar1, Label1, btnCancelar})
    End Sub


    Public Sub ActualizarProgreso(porcentaje As Integer, mensaje As String)
        If ProgressBar1.InvokeRequired Then
            ProgressBar1.Invoke(Sub() ActualizarProgreso(porcentaje, mensaje))
        Else
            ' Clamping keeps Value within the bar's 0–100 range. For example, 130 becomes 100 and
            ' -5 becomes 0, since an out-of-range Value would throw.
            ProgressBar1.Value = Math.Min(100, Math.Max(0, porcentaje))
            Label1.Text = mensaje
            ' DoEvents repaints the dialog and processes the cancel click when the work runs on
            ' the UI thread itself.
            Application.DoEvents()
        End If
    End Sub
End Class
