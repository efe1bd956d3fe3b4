Module ModGenAlfaRam
    Public LISTAposicionALEATORIA As New List(Of Integer)
    Public LISTAopcionesALEATORIA As New List(Of Integer)
    ''' <summary>
    ''' Fills LISTAposicionALEATORIA with 1..Cant in random order, each value once. A Cant of 0 or
    ''' less leaves it empty without an error.
    ''' </summary>
    Public Sub GenRandomNum(ByVal Cant As Integer)
        ' Limpia la lista existente
        LISTAposicionALEATORIA.Clear()

        ' Crea la lista de números del 1 al Cant
        Dim tempList As New List(Of Integer)
        For i As Integer = 1 To Cant
            tempList.Add(i)
        Next

        ' Baraja la lista usando el algoritmo de Fisher-Yates con el generador global
        For i As Integer = tempList.Count - 1 To 0 Step -1
            ' j is drawn from 0..i inclusive, so each position can stay put. For example, Cant 4
            ' may give {3, 1, 4, 2}.
            Dim j As Integer = ModVarGen.rndGenerator.Next(0, i + 1) ' Genera un índice aleatorio entre 0 e i
            Dim temp As Integer = tempList(i)
            tempList(i) = tempList(j)
            tempList(j) = temp
        Next

        ' Asigna la lista barajada a la variable global
        LISTAposicionALEATORIA = tempList

        ' The shared generator is replaced after every shuffle with a seed from a new Guid, which
        ' differs even between shuffles in the same clock tick.
        ModVarGen.rndGenerator = New Random(Guid.NewGuid().GetHashCode())
    End Sub
    ''' <summary>
    ''' Same shuffle for answer options, but seeded per call from a new Guid, apart from the shared
    ''' generator.
    ''' </summary>
    Public Sub GenAlterRand(ByVal Cant As Integer)
        ' Validar parámetros de entrada
        If Cant <= 0 Then
            Throw New ArgumentException("La cantidad debe ser mayor que cero.", NameOf(Cant))
        End If

        ' Limpia la lista antes de generar nuevos números
        LISTAopcionesALEATORIA.Clear()

        ' Crea una lista temporal con los números del 1 al 'Cant'
        Dim numerosDisponibles As New List(Of Integer)(Cant)
        For i As Integer = 1 To Cant
            numerosDisponibles.Add(i)
        Next

        ' Crea una instancia única de Random
        Dim generador As New Random(Guid.NewGuid().GetHashCode())

        ' Baraja la lista temporal para obtener números aleatorios únicos
        For i As Integer = numerosDisponibles.Count - 1 To 0 Step -1
            Dim j As Integer = generador.Next(0, i + 1) ' Obtiene un índice aleatorio
            ' Intercambia los elementos en las posiciones i y j
            Dim temp As Integer = numerosDisponibles(i)
            numerosDisponibles(i) = numerosDisponibles(j)
            numerosDisponibles(j) = temp
        Next

        ' Asigna la lista mezclada a la variable de lista pública
        LISTAopcionesALEATORIA = numerosDisponibles
    End Sub
End Module
