' Stand-in for the host framework's table check (LORVAVEX.PROCNASA.BusinessLayer.AssemblyCheckBusiness):
' applies the schema files shipped in the program's Schema folder (the host stand-in's and the
' module's, all written to be harmless when applied twice) statement by statement.
Imports System.IO
Imports System.Reflection
Imports System.Text
Imports System.Text.RegularExpressions
Imports LORVAVEX.EVRERA.DataAccess
Imports MySqlConnector

Namespace LORVAVEX.PROCNASA.BusinessLayer
    Public Class AssemblyCheckBusiness
        ''' <summary>Overall percent done, after each statement.</summary>
        Public Event ProgressPercent(ByVal porcentaje As Integer)

        ''' <summary>One row per statement applied: Archivo, Objeto, Estatus, Porcentaje.</summary>
        Public ReadOnly Property ProgressTable As New DataTable("Progress")

        ''' <summary>The host's schema goes first; the module's tables may look at the host's.</summary>
        Private Shared ReadOnly FirstFiles As String() = {"host.sql", "efact.sql"}

        Public Sub New()
            ProgressTable.Columns.Add("Archivo", GetType(String))
            ProgressTable.Columns.Add("Objeto", GetType(String))
            ProgressTable.Columns.Add("Estatus", GetType(String))
            ProgressTable.Columns.Add("Porcentaje", GetType(Integer))
        End Sub

        ''' <summary>The name of the program the host runs (the module's assembly).</summary>
        Public Shared Function GetAssemblyName() As String
            Dim asm As Assembly = If(Assembly.GetEntryAssembly(), Assembly.GetCallingAssembly())
            Return asm.GetName().Name
        End Function

        Public Shared ReadOnly Property SchemaDirectory As String
            Get
                Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Schema")
            End Get
        End Property

        ''' <summary>Creates the configured database if needed and applies every schema file to it.</summary>
        Public Sub ExecuteAssemblyBookStructure()
            If Not Directory.Exists(SchemaDirectory) Then Throw New DirectoryNotFoundException(String.Format("No se encuentra la carpeta de esquemas {0}.", SchemaDirectory))
            Dim files = Directory.GetFiles(SchemaDirectory, "*.sql").
                OrderBy(Function(f) FileRank(f)).
                ThenBy(Function(f) Path.GetFileName(f), StringComparer.OrdinalIgnoreCase).ToList()
            Dim work As New List(Of Tuple(Of String, String))
            For Each f In files
                For Each statement In SplitStatements(File.ReadAllText(f, Encoding.UTF8))
                    work.Add(Tuple.Create(Path.GetFileName(f), statement))
                Next
            Next
            CreateDatabaseIfMissing(SqlHelper.ConnectionString)
            RaiseEvent ProgressPercent(0)
            Using cn As MySqlConnection = SqlHelper.OpenConnection()
                For i As Integer = 0 To work.Count - 1
                    Dim row As DataRow = ProgressTable.NewRow()
                    row("Archivo") = work(i).Item1
                    row("Objeto") = ObjectName(work(i).Item2)
                    Try
                        Using cmd As New MySqlCommand(work(i).Item2, cn)
                            cmd.CommandTimeout = 300
                            cmd.ExecuteNonQuery()
                        End Using
                    Catch ex As MySqlException
                        row("Estatus") = "Error: " & ex.Message
                        row("Porcentaje") = CInt((i * 100) \ work.Count)
                        ProgressTable.Rows.Add(row)
                        Throw New Exception(String.Format("{0} ({1}): {2}", row("Objeto"), work(i).Item1, ex.Message), ex)
                    End Try
                    Dim percent As Integer = CInt(((i + 1) * 100) \ work.Count)
                    row("Estatus") = "Correcto"
                    row("Porcentaje") = percent
                    ProgressTable.Rows.Add(row)
                    RaiseEvent ProgressPercent(percent)
                Next
            End Using
            If work.Count = 0 Then RaiseEvent ProgressPercent(100)
        End Sub

        Private Shared Function FileRank(file As String) As Integer
            Dim i As Integer = Array.IndexOf(FirstFiles, Path.GetFileName(file).ToLowerInvariant())
            Return If(i < 0, FirstFiles.Length, i)
        End Function

        Private Shared Sub CreateDatabaseIfMissing(connectionString As String)
            Dim builder As New MySqlConnectionStringBuilder(connectionString)
            Dim database As String = builder.Database
            If String.IsNullOrEmpty(database) Then Return
            builder.Database = ""
            Using cn As New MySqlConnection(builder.ConnectionString)
                cn.Open()
                Using cmd As New MySqlCommand("CREATE DATABASE IF NOT EXISTS `" & database.Replace("`", "``") & "` CHARACTER SET utf8mb4", cn)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub

        ''' <summary>The table, view or routine a statement works on, for the progress list.</summary>
        Private Shared Function ObjectName(statement As String) As String
            Dim m = Regex.Match(statement, "^\s*(?:CREATE|ALTER|DROP|INSERT|REPLACE)\s+(?:OR\s+REPLACE\s+)?(?:IGNORE\s+)?(?:TABLE|VIEW|INTO|PROCEDURE|FUNCTION|INDEX|TRIGGER)?\s*(?:IF\s+(?:NOT\s+)?EXISTS\s+)?`?([\w.]+)`?", RegexOptions.IgnoreCase)
            If m.Success Then Return m.Groups(1).Value
            Dim oneLine As String = Regex.Replace(statement, "\s+", " ").Trim()
            Return If(oneLine.Length > 60, oneLine.Substring(0, 60), oneLine)
        End Function

        ''' <summary>
        ''' Cuts a script into statements at the delimiter (";" or the one a DELIMITER line sets),
        ''' leaving quoted text and comments intact.
        ''' </summary>
        Public Shared Function SplitStatements(script As String) As List(Of String)
            Dim result As New List(Of String)
            Dim delimiter As String = ";"
            Dim current As New StringBuilder()
            Dim i As Integer = 0
            Dim atLineStart As Boolean = True
            While i < script.Length
                Dim c As Char = script(i)
                If atLineStart Then
                    Dim m = Regex.Match(script.Substring(i, Math.Min(200, script.Length - i)), "^[ \t]*DELIMITER[ \t]+(\S+)[^\n]*(\n|$)", RegexOptions.IgnoreCase)
                    If m.Success Then
                        delimiter = m.Groups(1).Value
                        i += m.Length
                        Continue While
                    End If
                End If
                atLineStart = (c = vbLf(0))
                If c = "'"c OrElse c = """"c OrElse c = "`"c Then
                    Dim j As Integer = i + 1
                    While j < script.Length
                        If script(j) = "\"c AndAlso c <> "`"c Then
                            j += 2
                            Continue While
                        End If
                        If script(j) = c Then
                            If j + 1 < script.Length AndAlso script(j + 1) = c Then
                                j += 2
                                Continue While
                            End If
                            Exit While
                        End If
                        j += 1
                    End While
                    current.Append(script, i, Math.Min(j + 1, script.Length) - i)
                    i = j + 1
                ElseIf c = "-"c AndAlso i + 1 < script.Length AndAlso script(i + 1) = "-"c OrElse c = "#"c Then
                    Dim j As Integer = script.IndexOf(vbLf, i)
                    i = If(j < 0, script.Length, j)
                ElseIf c = "/"c AndAlso i + 1 < script.Length AndAlso script(i + 1) = "*"c Then
                    Dim j As Integer = script.IndexOf("*/", i + 2)
                    i = If(j < 0, script.Length, j + 2)
                ElseIf String.CompareOrdinal(script, i, delimiter, 0, delimiter.Length) = 0 Then
                    If current.ToString().Trim().Length > 0 Then result.Add(current.ToString().Trim())
                    current.Clear()
                    i += delimiter.Length
                Else
                    current.Append(c)
                    i += 1
                End If
            End While
            If current.ToString().Trim().Length > 0 Then result.Add(current.ToString().Trim())
            Return result
        End Function
    End Class
End Namespace
