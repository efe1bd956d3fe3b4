' Stand-in for the Access database engine (the ACE OLE DB provider, Windows only; Mono's own
' System.Data.OleDb is not implemented). It declares the System.Data.OleDb members that
' Entrenador calls and hands the work to SQLite through Mono.Data.Sqlite: a bank file *.accdb is
' a SQLite file. The Access forms of SQL that the program sends are rewritten for SQLite here.
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Integer] = 3
        [Date] = 7
    End Enum

    Public Class OleDbConnection
        Implements IDisposable
        Friend Sqlite As SqliteConnection
        Private _cadena As String = ""

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ''' <summary>
        ''' Only Data Source is used (the provider and the password part are ignored). A missing
        ''' file fails on Open, as in Access.
        ''' </summary>
        Public Property ConnectionString As String
            Get
                Return _cadena
            End Get
            Set(value As String)
                _cadena = value
                Dim ruta As String = ""
                For Each parte As String In value.Split(";"c)
                    Dim kv() As String = parte.Split({"="c}, 2)
                    If kv.Length = 2 AndAlso kv(0).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then ruta = kv(1).Trim()
                Next
                ' Native SQLite does not see MONO_IOMAP, so the backslashes are turned here.
                If Path.DirectorySeparatorChar = "/"c Then ruta = ruta.Replace("\", "/")
                Sqlite = New SqliteConnection("Data Source=" & ruta & ";FailIfMissing=True")
            End Set
        End Property

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(Sqlite Is Nothing, ConnectionState.Closed, Sqlite.State)
            End Get
        End Property

        ''' <summary>
        ''' With no connection string set, Sqlite is Nothing and this throws NullReferenceException,
        ''' where OleDbConnection.Open throws InvalidOperationException.
        ''' </summary>
        Public Sub Open()
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite?.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Sqlite?.Dispose()
        End Sub

        ''' <summary>
        ''' "Tables" gives TABLE_NAME and TABLE_TYPE, "Columns" TABLE_NAME and COLUMN_NAME; the
        ''' restrictions are OLE DB's (2: table name, 3: table type or column name).
        ''' </summary>
        Public Function GetSchema(collectionName As String, restrictionValues As String()) As DataTable
            Dim r(3) As String
            If restrictionValues IsNot Nothing Then Array.Copy(restrictionValues, r, Math.Min(4, restrictionValues.Length))
            Dim tabla As New DataTable(collectionName)
            Dim nombres As New List(Of String)
            Using cmd As New SqliteCommand("SELECT name FROM sqlite_master WHERE type = 'table' AND name NOT LIKE 'sqlite_%' ORDER BY name", Sqlite)
                Using lector = cmd.ExecuteReader()
                    While lector.Read()
                        If r(2) Is Nothing OrElse String.Equals(r(2), lector.GetString(0), StringComparison.OrdinalIgnoreCase) Then nombres.Add(lector.GetString(0))
                    End While
                End Using
            End Using
            tabla.Columns.Add("TABLE_NAME")
            If collectionName.Equals("Tables", StringComparison.OrdinalIgnoreCase) Then
                ' Only user tables are listed, all with type TABLE. The Access provider also lists
                ' system tables and views under other TABLE_TYPE values, so other type
                ' restrictions give no rows here.
                tabla.Columns.Add("TABLE_TYPE")
                If r(3) Is Nothing OrElse r(3).Equals("TABLE", StringComparison.OrdinalIgnoreCase) Then
                    For Each n As String In nombres
                        tabla.Rows.Add(n, "TABLE")
                    Next
                End If
            Else
                ' Any collection name other than Tables is answered as Columns here.
                ' OleDbConnection.GetSchema serves further collections and rejects unknown names
                ' with ArgumentException.
                tabla.Columns.Add("COLUMN_NAME")
                For Each n As String In nombres
                    Using cmd As New SqliteCommand("PRAGMA table_info([" & n & "])", Sqlite)
                        Using lector = cmd.ExecuteReader()
                            While lector.Read()
                                Dim col As String = lector("name").ToString()
                                If r(3) Is Nothing OrElse r(3).Equals(col, StringComparison.OrdinalIgnoreCase) Then tabla.Rows.Add(n, col)
                            End While
                        End Using
                    End Using
                Next
            End If
            Return tabla
        End Function
    End Class

    Public Class OleDbParameter
        Public Property ParameterName As String
        Public Property OleDbType As OleDbType?
        Public Property Value As Object
    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of OleDbParameter)

        Public Overloads Function Add(parameterName As String, oleDbType As OleDbType) As OleDbParameter
            Dim p As New OleDbParameter With {.ParameterName = parameterName, .OleDbType = oleDbType}
            Add(p)
            Return p
        End Function

        Public Function AddWithValue(parameterName As String, value As Object) As OleDbParameter
            Dim p As New OleDbParameter With {.ParameterName = parameterName, .Value = value}
            Add(p)
            Return p
        End Function
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Preparar().ExecuteReader())
        End Function

        Public Function ExecuteScalar() As Object
            Using cmd = Preparar()
                Return cmd.ExecuteScalar()
            End Using
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using cmd = Preparar()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        ''' <summary>
        ''' Each "?" or "@name" outside quotes takes the next parameter, by position as in OLE DB.
        ''' </summary>
        Friend Function Preparar() As SqliteCommand
            Dim n As Integer = 0
            Dim partes() As String = CommandText.Split("'"c)
            ' OleDbCommand hands its text to the provider unchanged, but here it is rewritten.
            ' Only the pieces outside single quotes (even indexes after the split) are touched, so
            ' quoted literals keep their ? and @ signs.
            For i As Integer = 0 To partes.Length - 1 Step 2
                Dim s As String = partes(i)
                s = Regex.Replace(s, "\?|@\w+", Function(m)
                                                     n += 1
                                                     Return "@p" & (n - 1)
                                                 End Function)
                s = Regex.Replace(s, "RND\s*\(\s*-\s*TIMER\s*\(\s*\)\s*\*\s*\w+\s*\)", "RANDOM()", RegexOptions.IgnoreCase)
                s = Regex.Replace(s, "(?<![\w\[.])(\d+_\w+)", "[$1]")
                s = Regex.Replace(s, "ALTER\s+TABLE\s+(\w+)\s+ALTER\s+COLUMN\s+\w+\s+COUNTER\s*\([^)]*\)", "DELETE FROM sqlite_sequence WHERE name = '$1'", RegexOptions.IgnoreCase)
                partes(i) = s
            Next
            Dim sql As String = String.Join("'", partes)
            Dim top As Match = Regex.Match(sql, "^\s*SELECT\s+TOP\s+(\d+)\s+", RegexOptions.IgnoreCase)
            If top.Success Then sql = "SELECT " & sql.Substring(top.Length) & " LIMIT " & top.Groups(1).Value
            Dim cmd As New SqliteCommand(sql, Connection.Sqlite)
            For i As Integer = 0 To Math.Min(n, Parameters.Count) - 1
                Dim valor As Object = If(Parameters(i).Value, DBNull.Value)
                If Parameters(i).OleDbType = OleDbType.Date AndAlso TypeOf valor Is String Then valor = CDate(valor)
                cmd.Parameters.Add(New SqliteParameter("@p" & i, valor))
            Next
            Return cmd
        End Function
    End Class

    Public Class OleDbDataReader
        Implements IDisposable
        Private ReadOnly lector As SqliteDataReader

        Friend Sub New(lector As SqliteDataReader)
            Me.lector = lector
        End Sub

        Public Function Read() As Boolean
            Return lector.Read()
        End Function

        Public ReadOnly Property HasRows As Boolean
            Get
                Return lector.HasRows
            End Get
        End Property

        Default Public ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return lector.GetValue(ordinal)
            End Get
        End Property

        Default Public ReadOnly Property Item(name As String) As Object
            Get
                Return lector(name)
            End Get
        End Property

        Public Sub Close()
            lector.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            lector.Dispose()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable
        Public Property SelectCommand As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        ''' <summary>Opens and closes the connection itself when it is closed, as OLE DB does.</summary>
        Public Function Fill(dataTable As DataTable) As Integer
            Using cmd = SelectCommand.Preparar(), da As New SqliteDataAdapter(cmd)
                Return da.Fill(dataTable)
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
