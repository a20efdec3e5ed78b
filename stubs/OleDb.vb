' Stand-in for System.Data.OleDb with the Access (Jet) provider: Mono's OleDb is not implemented
' and Jet runs only on Windows. It holds only the members that Modulo calls and hands the SQL to
' SQLite through Mono.Data.Sqlite, changing only what SQLite can't take: Access date literals and
' dd/MM/yyyy date text become 'yyyy-MM-dd' (the one form every date is stored in), DISTINCTROW is
' DISTINCT, and First() and Format$(x, 'Short Date') are SQLite functions. The data file is
' Cabinas.sqlite where Cabinas.mdb would be; where it is missing it is made from Cabinas.sql.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Friend ReadOnly Sqlite As SqliteConnection
        Private ReadOnly Archivo As String

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(FirstAccess))
            SqliteFunction.RegisterFunction(GetType(FormatAccess))
        End Sub

        Public Sub New(ByVal connectionString As String)
            Dim partes As New Common.DbConnectionStringBuilder()
            partes.ConnectionString = connectionString
            Archivo = IO.Path.ChangeExtension(CStr(partes("Data Source")), ".sqlite")
            Sqlite = New SqliteConnection("Data Source=" & Archivo)
        End Sub

        Public Sub Open()
            Dim nuevo As Boolean = Not IO.File.Exists(Archivo)
            Sqlite.Open()
            If nuevo Then
                Using cmd As New SqliteCommand(IO.File.ReadAllText(IO.Path.ChangeExtension(Archivo, ".sql")), Sqlite)
                    cmd.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Sqlite.Dispose()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Valores As New List(Of Object)

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Valores.Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Private ReadOnly Texto As String
        Private ReadOnly Conexion As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            Texto = cmdText
            Conexion = connection
        End Sub

        Public Function ExecuteScalar() As Object
            Return ParaSqlite().ExecuteScalar()
        End Function

        Friend Function ParaSqlite() As SqliteCommand
            If Conexion.Sqlite.State <> ConnectionState.Open Then Conexion.Open()
            Dim cmd As New SqliteCommand(Traducir(Texto), Conexion.Sqlite)
            For Each valor As Object In Parameters.Valores
                If TypeOf valor Is Date Then valor = CDate(valor).ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
                cmd.Parameters.Add(New SqliteParameter() With {.Value = valor})
            Next
            Return cmd
        End Function

        Private Shared Function Traducir(ByVal sql As String) As String
            ' Access writes a date as #m/d/yyyy#, at times with spaces inside the #; the forms
            ' write text dates as 'dd/MM/yyyy'.
            sql = Regex.Replace(sql, "#\s*(\d{1,2})/(\d{1,2})/(\d{4})\s*#", Function(m) Almacenada(m, 3, 1, 2))
            sql = Regex.Replace(sql, "'(\d{1,2})/(\d{1,2})/(\d{4})'", Function(m) Almacenada(m, 3, 2, 1))
            Return Regex.Replace(sql, "\bDISTINCTROW\b", "DISTINCT", RegexOptions.IgnoreCase)
        End Function

        Private Shared Function Almacenada(ByVal m As Match, ByVal anio As Integer, ByVal mes As Integer, ByVal dia As Integer) As String
            Return String.Format("'{0}-{1:00}-{2:00}'", m.Groups(anio).Value, CInt(m.Groups(mes).Value), CInt(m.Groups(dia).Value))
        End Function
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly Comando As OleDbCommand

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Comando = selectCommand
        End Sub

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Using da As New SqliteDataAdapter(Comando.ParaSqlite())
                Return da.Fill(dataTable)
            End Using
        End Function
    End Class

    ''' <summary>
    ''' Access's First(x): a value of the group, the first one met.
    ''' </summary>
    <SqliteFunction(Name:="First", Arguments:=1, FuncType:=FunctionType.Aggregate)>
    Friend Class FirstAccess
        Inherits SqliteFunction

        Public Overrides Sub [Step](ByVal args() As Object, ByVal stepNumber As Integer, ByRef contextData As Object)
            If contextData Is Nothing Then contextData = args(0)
        End Sub

        Public Overrides Function Final(ByVal contextData As Object) As Object
            Return contextData
        End Function
    End Class

    ''' <summary>
    ''' Access's Format$(date, 'Short Date'), the only form the program writes: a date is stored as
    ''' 'yyyy-MM-dd' text, so the date itself is the value that compares with a date literal.
    ''' </summary>
    <SqliteFunction(Name:="Format$", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class FormatAccess
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return args(0)
        End Function
    End Class
End Namespace
