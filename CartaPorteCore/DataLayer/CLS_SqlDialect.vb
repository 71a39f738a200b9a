Imports System.Text
Imports System.Text.RegularExpressions

Namespace DataLayer
    ''' <summary>
    ''' The conditions the forms build (and the filter texts given in the code) are written for
    ''' SQL Server: [Column], ISNULL(a, b), TOP n. MariaDB reads `Column`, IFNULL(a, b) and LIMIT n.
    ''' Text inside quoted literals is left as it is.
    ''' </summary>
    Public NotInheritable Class CLS_SqlDialect
        Private Sub New()
        End Sub

        Public Shared Function ToMariaDb(sql As String) As String
            If String.IsNullOrEmpty(sql) Then Return sql
            Dim sb As New StringBuilder(sql.Length)
            Dim inQuote As Boolean = False
            Dim outside As New StringBuilder()
            For Each c As Char In sql
                If c = "'"c Then
                    If Not inQuote Then sb.Append(TranslateOutside(outside.ToString())) : outside.Clear()
                    inQuote = Not inQuote
                    sb.Append(c)
                ElseIf inQuote Then
                    sb.Append(c)
                Else
                    outside.Append(c)
                End If
            Next
            sb.Append(TranslateOutside(outside.ToString()))
            Dim result As String = sb.ToString()
            ' SELECT TOP n ... becomes SELECT ... LIMIT n
            Dim top As Match = Regex.Match(result, "^\s*SELECT\s+TOP\s*\(?\s*(\d+)\s*\)?\s+", RegexOptions.IgnoreCase)
            If top.Success Then result = "SELECT " & result.Substring(top.Length) & " LIMIT " & top.Groups(1).Value
            Return result
        End Function

        Private Shared Function TranslateOutside(part As String) As String
            part = part.Replace("["c, "`"c).Replace("]"c, "`"c)
            Return Regex.Replace(part, "\bISNULL\s*\(", "IFNULL(", RegexOptions.IgnoreCase)
        End Function

        ''' <summary>Table and column names that are put into SQL text must be plain identifiers.</summary>
        Public Shared Function Identifier(name As String) As String
            If String.IsNullOrEmpty(name) OrElse Not Regex.IsMatch(name, "^[A-Za-z0-9_]+$") Then
                Throw New ArgumentException(String.Format("Nombre no válido para una tabla o columna: ""{0}"".", name))
            End If
            Return "`" & name & "`"
        End Function
    End Class
End Namespace
