Imports System.Reflection
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helpers: answer the modal windows that the program opens (under Mono a MessageBox is a
''' Form too), pump the message loop, and make small banks from the shipped schema.
''' </summary>
Module Ui
    Public ReadOnly Raiz As String = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(GetType(Ui).Assembly.Location), "..", "..", "..", ".."))
    ''' <summary>The folder that the web stand-in (stubs/web/start) serves.</summary>
    Public Const Servidor As String = "/var/tmp/entrenador-web/www"

    ''' <summary>
    ''' Runs a test on its own UI thread: each thread has its own default form instances (My.Forms)
    ''' and message queue, so an Application.Exit of the program ends only that test's thread.
    ''' </summary>
    Public Sub EnHilo(cuerpo As Action)
        Dim fallo As Exception = Nothing
        Dim h As New Threading.Thread(Sub()
                                          ' Mono keeps the control that WinForms' synchronization context posts
                                          ' through in a static field, made on the first UI thread: it is made
                                          ' again here so that Await continuations reach this thread.
                                          Dim c As New Control()
                                          Dim manija = c.Handle
                                          GetType(WindowsFormsSynchronizationContext).GetField("invoke_control", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, c)
                                          Try
                                              cuerpo()
                                          Catch ex As Exception
                                              fallo = ex
                                          End Try
                                          Application.DoEvents()
                                          Mensaje("Yes", Nothing, True)
                                          CerrarTodo()
                                      End Sub)
        h.SetApartmentState(Threading.ApartmentState.STA)
        h.IsBackground = True
        h.Start()
        If Not h.Join(TimeSpan.FromSeconds(60)) Then Throw New TimeoutException("la prueba quedó esperando una ventana: " & String.Join(" | ", Application.OpenForms.Cast(Of Form).Select(Function(f) f.GetType().Name & ": " & TextoDe(f))))
        If fallo IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(fallo).Throw()
    End Sub

    ''' <summary>Runs accion once on the first open form that cumple accepts, from a timer.</summary>
    Public Function Al(cumple As Func(Of Form, Boolean), accion As Action(Of Form), Optional siempre As Boolean = False) As Timer
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.Visible AndAlso cumple(f) Then
                                       If Not siempre Then t.Stop()
                                       accion(f)
                                       Return
                                   End If
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    ''' <summary>Answers the next message box with the button whose text is boton; gives its text.</summary>
    Public Function Mensaje(boton As String, Optional textos As List(Of String) = Nothing, Optional siempre As Boolean = False) As Timer
        Return Al(Function(f) f.GetType().Name = "MessageBoxForm",
                  Sub(f)
                      textos?.Add(TextoDe(f))
                      Pulsar(f, boton)
                  End Sub, siempre)
    End Function

    ''' <summary>Calls one of a form's private handlers, as its control would.</summary>
    Public Function Llamar(obj As Object, metodo As String, ParamArray args() As Object) As Object
        Return obj.GetType().GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(obj, args)
    End Function

    ''' <summary>An open connection of the program's own OleDb stand-in.</summary>
    Public Function Conexion(archivo As String) As Object
        Dim con = Activator.CreateInstance(GetType(F1_Acceso).Assembly.GetType("System.Data.OleDb.OleDbConnection"), CONSTRING & archivo & JETOLE)
        con.Open()
        Return con
    End Function

    Public Function TextoDe(f As Form) As String
        Dim campo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return If(campo Is Nothing, f.Text, CStr(campo.GetValue(f)))
    End Function

    Public Sub Pulsar(f As Form, boton As String)
        Dim b = Todos(f).OfType(Of Button).FirstOrDefault(Function(x) x.Text.Replace("&", "") = boton)
        If b Is Nothing Then b = Todos(f).OfType(Of Button).FirstOrDefault(Function(x) x.Text.Replace("&", "") = "OK")
        If b Is Nothing Then f.Close() Else b.PerformClick()
    End Sub

    Public Function Todos(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Todos(x)))
    End Function

    ''' <summary>Answers the program's prompts: message boxes by their text, the NA input box with na.</summary>
    Public Function Responder(na As String, textos As List(Of String)) As Timer
        Return Al(Function(f) f.Visible AndAlso (f.GetType().Name = "MessageBoxForm" OrElse Todos(f).OfType(Of TextBox).Any() AndAlso f.Text.Contains("Validación")),
                  Sub(f)
                      If f.GetType().Name = "MessageBoxForm" Then
                          textos.Add(TextoDe(f))
                          Pulsar(f, If(TextoDe(f).StartsWith("¿Desea Instalar"), "No", "Yes"))
                      Else
                          Todos(f).OfType(Of TextBox).First().Text = na
                          Pulsar(f, "OK")
                      End If
                  End Sub, True)
    End Function

    ''' <summary>Pumps the message loop until hecho is true or the time runs out.</summary>
    Public Function Esperar(hecho As Func(Of Boolean), Optional segundos As Integer = 20) As Boolean
        Dim fin = Date.Now.AddSeconds(segundos)
        While Date.Now < fin
            If hecho() Then Return True
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return hecho()
    End Function

    Public Sub CerrarTodo()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
    End Sub

    ''' <summary>A new run folder with Banco\ holding the two bank files made from the schema.</summary>
    Public Function Carpeta() As String
        Dim dir = Path.Combine(Path.GetTempPath(), "entrenador_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(dir, "Banco"))
        Directory.CreateDirectory(Path.Combine(dir, "Reporte"))
        Return dir
    End Function

    Public Sub Sql(archivo As String, ParamArray sentencias() As String)
        Using con As New SqliteConnection("Data Source=" & archivo.Replace("\", "/"))
            con.Open()
            For Each s In sentencias
                Using cmd As New SqliteCommand(s, con)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    Public Function Escalar(archivo As String, consulta As String) As Object
        Using con As New SqliteConnection("Data Source=" & archivo.Replace("\", "/"))
            con.Open()
            Using cmd As New SqliteCommand(consulta, con)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>Sets what F0_Splash would have read and F1_Acceso's paths, with two small banks.</summary>
    Public Function Preparar(Optional grado As String = "T1") As String
        Dim dir = Carpeta()
        Environment.CurrentDirectory = dir
        FILE_UPDATE = dir & "\Upd.exe" : FILE_MANUAL = dir & "\Manual de Usuario del Entrenador.pdf"
        For Each f In {"Upd.exe", "Manual de Usuario del Entrenador.pdf", "Imagen_Inf.zip"}
            File.WriteAllText(Path.Combine(dir, f), "")
        Next
        TIPO_EXAM = "Asc" : DBGRADO = grado : DBARMA = "1" : APELLIDOS_NOMBRES = "PRUEBA PRUEBA Juan" : PwdKey = ""
        CARPETA_REPORTE = dir & "\Reporte" : CARPETA_BANCO = dir & "\Banco" : CARPETA_IMAGEN = dir & "\Imagen"
        Dim acr = If(grado = "T1", "TCO1", grado)
        DATOS_BD_IR = dir & "\Banco\2026_Asc_" & acr & "_IR.accdb"
        DATOS_BD_ES = dir & "\Banco\2026_Asc_" & acr & "_Inf.accdb"
        Dim ir = DATOS_BD_IR, es = DATOS_BD_ES
        Sql(ir, File.ReadAllText(Path.Combine(Raiz, "001_Entrenador", "Banco", "Banco_IR.sql")),
            "INSERT INTO ""0_Actualizado_Bco"" VALUES (1, '2026-11-20 00:00:00', '2026-11-21 00:00:00')",
            "INSERT INTO T_Examen_Datos VALUES (1, '2027-03-15 00:00:00', 1)",
            "INSERT INTO xT_Cand_Exam_Asig (Candidato, T_Exam, Asig, Cant_preg, Coef, Detalle) VALUES " &
            "('T1','Asc','INGLÉS',3,3,'Inglés'),('T1','Asc','RRGG',2,2,'Reglamentos'),('T1','Asc','ESPECIALIDAD',2,5,'Especialidad')",
            "INSERT INTO ""1_Asig_INGLÉS"" VALUES (1,'Book 1'),(2,'Book 2')",
            "INSERT INTO ""1_Asig_RRGG"" VALUES (1,'Reglamento 1')",
            "INSERT INTO RE_001 VALUES (1,'P1',1,'I','1','1','Texto del párrafo uno',''),(2,'P2',0,'I','1','2','Oculto',''),(3,'P3',1,'II','2','1','Texto del párrafo tres','')")
        Sql(es, File.ReadAllText(Path.Combine(Raiz, "001_Entrenador", "Banco", "Banco_ES.sql")),
            "INSERT INTO ""0_Actualizado_Bco"" VALUES (1, '2026-11-22 00:00:00')",
            "INSERT INTO ""1_Asig_ESPECIALIDAD"" VALUES (1,'Manual 1')",
            "INSERT INTO ME_001 VALUES (1,'P1',1,'I','1','1','Manual párrafo uno',''),(2,'P2',1,'I','1','2','Manual párrafo dos','')")
        For Each b In {"INGLÉS", "RRGG"}
            Preguntas(ir, b)
        Next
        Preguntas(es, "ESPECIALIDAD")
        Return dir
    End Function

    ''' <summary>Four questions: Id 1-3 of type 1 (book 1, chapters I, I, II), Id 4 of type 2; answer of n is the nth letter.</summary>
    Private Sub Preguntas(archivo As String, asig As String)
        Dim filas As New List(Of String)
        For n = 1 To 4
            Dim resp = Chr(64 + n)
            filas.Add($"({n},{If(n = 4, 2, 1)},1,'Pregunta {asig} {n}','Alt A{n}','Alt B{n}','Alt C{n}','Alt D{n}','Alt E{n}','{resp}','P{n}','',0,'{If(asig = "ESPECIALIDAD", "ME", "RE")}-001','Reglamento uno','{If(n = 3, "II", "I")}','1','{n}','',{n})")
        Next
        Sql(archivo, $"INSERT INTO ""Bco_{asig}"" VALUES " & String.Join(",", filas))
    End Sub
End Module
