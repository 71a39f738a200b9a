Imports System.Data
Imports LORVAVEX.EVRERA.DataAccess
Imports MySqlConnector

Namespace DataLayer
    ''' <summary>
    ''' Help tables: one table per catalog, named as the catalog (SAT catalogs stored by the
    ''' download, and the host's books such as eClient or eUbicaciones), all columns text.
    ''' </summary>
    Public Class CLS_Catalogos_DAL

        ''' <summary>
        ''' The name goes in as a parameter and is counted among the tables of the connection's
        ''' current schema (DATABASE()). Any count above zero means the table exists.
        ''' </summary>
        Public Shared Function TableExists(tabla As String) As Boolean
            Return Convert.ToInt32(SqlHelper.Scalar("SELECT COUNT(*) FROM information_schema.TABLES WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = @p0", tabla)) > 0
        End Function

        ''' <summary>
        ''' A blank or whitespace condition reads the whole table. Otherwise the condition goes
        ''' through CLS_SqlDialect.ToMariaDb before it is appended after WHERE.
        ''' </summary>
        Public Shared Function GetTable(tabla As String, condicion As String) As DataTable
            Dim sql As String = "SELECT * FROM " & CLS_SqlDialect.Identifier(tabla)
            If Not String.IsNullOrWhiteSpace(condicion) Then sql &= " WHERE " & CLS_SqlDialect.ToMariaDb(condicion)
            Return SqlHelper.GetTable(sql)
        End Function

        ''' <summary>
        ''' This builds the same statement as GetTable, but LIMIT 1 stops at the first match. Any
        ''' non-Nothing scalar counts as a matching row.
        ''' </summary>
        Public Shared Function Exists(tabla As String, condicion As String) As Boolean
            Dim sql As String = "SELECT 1 FROM " & CLS_SqlDialect.Identifier(tabla)
            If Not String.IsNullOrWhiteSpace(condicion) Then sql &= " WHERE " & CLS_SqlDialect.ToMariaDb(condicion)
            Return SqlHelper.Scalar(sql & " LIMIT 1") IsNot Nothing
        End Function

        ''' <summary>
        ''' Fills a new table beside the old one and swaps them at the end, so a failed or
        ''' cancelled download leaves the previous catalog in place.
        ''' </summary>
        Public Shared Sub ReplaceTable(tabla As String, columnas As IList(Of String), filas As IList(Of String()))
            ' The working table takes the target's name plus "__nuevo". For example, c_Pais is
            ' filled as c_Pais__nuevo.
            Dim nueva As String = CLS_SqlDialect.Identifier(tabla & "__nuevo")
            Dim cols As New List(Of String)
            For Each c As String In columnas
                cols.Add(CLS_SqlDialect.Identifier(c.Trim()))
            Next
            Using cn As MySqlConnection = SqlHelper.OpenConnection()
                ' Clears a working table left behind by an earlier interrupted run, so CREATE
                ' TABLE does not fail.
                Run(cn, Nothing, "DROP TABLE IF EXISTS " & nueva)
                ' Every column is nullable TEXT. For columns a, b and c the list becomes "a TEXT
                ' NULL, b TEXT NULL, c TEXT NULL".
                Run(cn, Nothing, String.Format("CREATE TABLE {0} ({1}) DEFAULT CHARSET=utf8mb4", nueva, String.Join(", ", cols.Select(Function(c) c & " TEXT NULL"))))
                ' There is one @pN placeholder per column, numbered from 0. Three columns give
                ' "@p0, @p1, @p2".
                Dim marcas As String = String.Join(", ", Enumerable.Range(0, cols.Count).Select(Function(i) "@p" & i))
                Dim insert As String = String.Format("INSERT INTO {0} ({1}) VALUES ({2})", nueva, String.Join(", ", cols), marcas)
                Using tx As MySqlTransaction = cn.BeginTransaction()
                    For Each fila As String() In filas
                        ' A row shorter than the column list is padded with Nothing; extra values
                        ' beyond it are ignored. With three columns, {"MEX","México"} inserts
                        ' Nothing in the third.
                        Dim valores(cols.Count - 1) As Object
                        For i As Integer = 0 To cols.Count - 1
                            valores(i) = If(i < fila.Length, fila(i), Nothing)
                        Next
                        Run(cn, tx, insert, valores)
                    Next
                    ' The old table is dropped only after the commit. An exception while inserting
                    ' leaves the transaction uncommitted and the existing catalog untouched.
                    tx.Commit()
                End Using
                Run(cn, Nothing, "DROP TABLE IF EXISTS " & CLS_SqlDialect.Identifier(tabla))
                Run(cn, Nothing, String.Format("RENAME TABLE {0} TO {1}", nueva, CLS_SqlDialect.Identifier(tabla)))
            End Using
        End Sub

        ''' <summary>
        ''' tx is Nothing for the DDL statements and set only for the inserts.
        ''' </summary>
        Private Shared Sub Run(cn As MySqlConnection, tx As MySqlTransaction, sql As String, ParamArray valores() As Object)
            Using cmd As MySqlCommand = SqlHelper.CreateCommand(cn, sql, valores)
                cmd.Transaction = tx
                cmd.ExecuteNonQuery()
            End Using
        End Sub
    End Class
End Namespace
