''' <summary>The modConnection functions that study and practice rest on, over the stand-in.</summary>
Public Class ModConnectionTests
    <Fact>
    Public Sub Combos_AsignaturasTemasYSubtemas()
        ' Runs on its own UI thread so the ComboBox and any window the program opens are pumped
        ' and closed when the body ends.
        EnHilo(Sub()
                   Preparar()
                   Dim cmb As New ComboBox()
                   CargaAsignaturaxGrado(cmb)
                   ' Expected order follows the three xT_Cand_Exam_Asig rows that Preparar inserts
                   ' for grade T1.
                   Assert.Equal({"INGLÉS", "RRGG", "ESPECIALIDAD"}, cmb.Items.Cast(Of String))
                   LlenaCombo_DataReader(DATOS_BD_IR, "Nombre", "1_Asig_INGLÉS", cmb)
                   ' The two 1_Asig_INGLÉS rows, then the trailing "Todas".
                   Assert.Equal({"Book 1", "Book 2", "Todas"}, cmb.Items.Cast(Of String))
                   CargarCapitulosSubtema(1, 1, DATOS_BD_ES, "Cap", "Bco_ESPECIALIDAD", cmb)
                   Assert.Equal({"I", "II", "Todas"}, cmb.Items.Cast(Of String))
               End Sub)
    End Sub

    <Fact>
    Public Sub Conteos_TablasYBancoPersonal()
        Preparar()
        ' The ContarPersonal assertions expect these two Nivel 1 rows, of which only Id 4 has
        ' Id_Tpreg 2.
        Sql(DATOS_BD_IR, "UPDATE ""Bco_RRGG"" SET Nivel = 1 WHERE Id IN (1, 4)")
        Assert.True(DoesTableExist("RE_001", CONSTRING & DATOS_BD_IR & JETOLE))
        Assert.False(DoesTableExist("NO_HAY", CONSTRING & DATOS_BD_IR & JETOLE))
        ' Preguntas inserts four questions, of which only Id 4 has type 2.
        Assert.Equal(4, ContarPreguntasTabla_filtro(DATOS_BD_IR, "Bco_INGLÉS", Nothing))
        Assert.Equal(1, ContarPreguntasTabla_filtro(DATOS_BD_IR, "Bco_INGLÉS", "Id_Tpreg", 2))
        Using con As IDisposable = Conexion(DATOS_BD_IR)
            Assert.Equal(2, ContarPersonal(con, "Bco_RRGG", ""))
            Assert.Equal(1, ContarPersonal(con, "Bco_RRGG", " AND Id_Tpreg = 2"))
        End Using
    End Sub
End Class
