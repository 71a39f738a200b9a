Imports LORVAVEX.EVRERA.DataAccess
Imports LORVAVEX.PROCNASA.BusinessLayer
Imports MySqlConnector
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The tests' own database (App.config), emptied and given the schema again on demand.</summary>
Public Module TestDatabase
    Public Sub Recreate()
        Dim builder As New MySqlConnectionStringBuilder(SqlHelper.ConnectionString)
        Dim database As String = builder.Database
        builder.Database = ""
        Using cn As New MySqlConnection(builder.ConnectionString)
            cn.Open()
            Using cmd As New MySqlCommand(String.Format("DROP DATABASE IF EXISTS `{0}`; CREATE DATABASE `{0}` CHARACTER SET utf8mb4;", database), cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>An empty database with the module's and the host's tables.</summary>
    Public Sub Reset()
        Recreate()
        Dim check As New AssemblyCheckBusiness()
        check.ExecuteAssemblyBookStructure()
    End Sub
End Module
