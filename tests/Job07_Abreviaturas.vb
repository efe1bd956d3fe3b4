''' <summary>
''' Job 7: Frm_ZAbreviaturas. Its own class, so its own process: Mono's WinForms synchronization
''' context stays with the first UI thread of a process, and the form loads through Await.
''' </summary>
Public Class Job07_Abreviaturas
    <Fact>
    Public Sub Abreviaturas_Filtra()
        EnHilo(Sub()
                   Preparar()
                   Sql(DATOS_BD_IR, "INSERT INTO zAbreviaturas VALUES (1,'Batallón','Btn','RE-001',''),(2,'Compañía','Cía','RE-001','')")
                   Dim abrev As New Frm_ZAbreviaturas()
                   abrev.Show()
                   Dim grid = Todos(abrev).OfType(Of DataGridView).Single()
                   Dim filas = Function() grid.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow AndAlso r.Visible)
                   Assert.True(Esperar(Function() filas() = 2, 5), "carga " & filas())
                   ' A search with no match, one that matches, then the empty search that shows all.
                   For Each paso In {("RI-10", 0), ("Cía", 1), ("", 2)}
                       abrev.txtBuscar.Text = paso.Item1
                       Assert.True(Esperar(Function() filas() = paso.Item2, 5), paso.Item1 & ": " & filas())
                   Next
               End Sub)
    End Sub
End Class
