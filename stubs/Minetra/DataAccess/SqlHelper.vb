' Stand-in for the host framework's data access (LORVAVEX.EVRERA.DataAccess): MariaDB through
' MySqlConnector. Values always travel as parameters @p0, @p1, ... in the order given.
Imports System.Configuration
Imports System.Data
Imports MySqlConnector

Namespace LORVAVEX.EVRERA.DataAccess
    Public Class SqlHelper
        ''' <summary>
        ''' The program's connection string: the setting "CartaPorte" of the program's (or the tests')
        ''' config file; the environment variable CARTAPORTE_CONNECTION, when set, takes its place.
        ''' </summary>
        Public Shared ReadOnly Property ConnectionString As String
            Get
                Dim fromEnvironment As String = Environment.GetEnvironmentVariable("CARTAPORTE_CONNECTION")
                If Not String.IsNullOrEmpty(fromEnvironment) Then Return fromEnvironment
                Dim setting As ConnectionStringSettings = ConfigurationManager.ConnectionStrings("CartaPorte")
                If setting Is Nothing Then Throw New ConfigurationErrorsException("Falta la cadena de conexión 'CartaPorte' en la configuración.")
                Return setting.ConnectionString
            End Get
        End Property

        Public Shared Function OpenConnection(Optional connection As String = Nothing) As MySqlConnection
            Dim cn As New MySqlConnection(If(connection, ConnectionString))
            cn.Open()
            Return cn
        End Function

        Public Shared Function CreateCommand(cn As MySqlConnection, sql As String, values() As Object) As MySqlCommand
            Dim cmd As New MySqlCommand(sql, cn)
            For i As Integer = 0 To If(values Is Nothing, -1, values.Length - 1)
                cmd.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
            Next
            Return cmd
        End Function

        Public Shared Function GetTable(sql As String, ParamArray values() As Object) As DataTable
            Using cn As MySqlConnection = OpenConnection(), cmd As MySqlCommand = CreateCommand(cn, sql, values), da As New MySqlDataAdapter(cmd)
                Dim dt As New DataTable()
                da.Fill(dt)
                Return dt
            End Using
        End Function

        Public Shared Function Execute(sql As String, ParamArray values() As Object) As Integer
            Using cn As MySqlConnection = OpenConnection(), cmd As MySqlCommand = CreateCommand(cn, sql, values)
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>Runs an INSERT and returns the new row's AUTO_INCREMENT id.</summary>
        Public Shared Function Insert(sql As String, ParamArray values() As Object) As Integer
            Using cn As MySqlConnection = OpenConnection(), cmd As MySqlCommand = CreateCommand(cn, sql, values)
                cmd.ExecuteNonQuery()
                Return CInt(cmd.LastInsertedId)
            End Using
        End Function

        ''' <summary>
        ''' A connection string for another MariaDB database. The server may carry its port as
        ''' "host:port" or "host,port".
        ''' </summary>
        Public Shared Function BuildConnectionString(server As String, userName As String, password As String, database As String) As String
            Dim builder As New MySqlConnectionStringBuilder()
            Dim host As String = If(server, "").Trim()
            Dim sep As Integer = host.LastIndexOfAny({":"c, ","c})
            If sep > 0 Then
                builder.Port = CUInt(host.Substring(sep + 1).Trim())
                host = host.Substring(0, sep).Trim()
            End If
            builder.Server = host
            builder.UserID = If(userName, "")
            builder.Password = If(password, "")
            If Not String.IsNullOrEmpty(database) Then builder.Database = database
            builder.CharacterSet = "utf8mb4"
            builder.AllowUserVariables = True
            Return builder.ConnectionString
        End Function

        ''' <summary>Opens and closes a connection to the database; throws when that fails.</summary>
        Public Shared Sub VerifyDatabaseConnection(server As String, userName As String, password As String, database As String)
            Using cn As New MySqlConnection(BuildConnectionString(server, userName, password, database))
                cn.Open()
            End Using
        End Sub

        Public Shared Function Scalar(sql As String, ParamArray values() As Object) As Object
            Using cn As MySqlConnection = OpenConnection(), cmd As MySqlCommand = CreateCommand(cn, sql, values)
                Dim result As Object = cmd.ExecuteScalar()
                Return If(result Is DBNull.Value, Nothing, result)
            End Using
        End Function
    End Class
End Namespace
