' Stand-in for the host framework's stored database connections (InternalBooks CLS_DatabaseConnection*)
' and its SQL helpers for the interface screens (CLS_SQL, CLS_InterfaseGenericSQLBAL). Every
' connection reaches a MariaDB server through MySqlConnector, whatever DatabaseType it records.
Imports LORVAVEX.EVRERA.DataAccess
Imports MySqlConnector

Namespace LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks
    Public Class CLS_DatabaseConnectionInfo
        Public Enum eDatabaseType
            SQLServer2008
            CompactEdition
        End Enum

        Public Property Id As Integer
        Public Property ProgramName As String = ""
        Public Property ProgramSectionName As String = ""
        Public Property DatabaseType As eDatabaseType
        Public Property Server As String = ""
        Public Property Database As String = ""
        Public Property UserName As String = ""
        Public Property Password As String = ""
    End Class
End Namespace

Namespace LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.InternalBooks
    Public Class CLS_DatabaseConnection
        ''' <summary>The connection stored for the program and section, or Nothing.</summary>
        Public Function GetEntityObject(programName As String, programSectionName As String) As EntityObjects.InternalBooks.CLS_DatabaseConnectionInfo
            Dim t As DataTable = SqlHelper.GetTable("SELECT * FROM eBook_DatabaseConnections WHERE ProgramName = @p0 AND ProgramSectionName = @p1", programName, programSectionName)
            If t.Rows.Count = 0 Then Return Nothing
            Dim r As DataRow = t.Rows(0)
            Return New EntityObjects.InternalBooks.CLS_DatabaseConnectionInfo With {
                .Id = CInt(r("Id")), .ProgramName = CStr(r("ProgramName")), .ProgramSectionName = CStr(r("ProgramSectionName")),
                .DatabaseType = CType(CInt(r("DatabaseType")), EntityObjects.InternalBooks.CLS_DatabaseConnectionInfo.eDatabaseType),
                .Server = Convert.ToString(r("Server")), .Database = Convert.ToString(r("DatabaseName")),
                .UserName = Convert.ToString(r("UserName")), .Password = Convert.ToString(r("Password"))}
        End Function

        Public Function GetConnectionString(info As EntityObjects.InternalBooks.CLS_DatabaseConnectionInfo) As String
            Return SqlHelper.BuildConnectionString(info.Server, info.UserName, info.Password, info.Database)
        End Function

        ''' <summary>Stores the connection under its program and section; sets its Id.</summary>
        Public Sub Save(info As EntityObjects.InternalBooks.CLS_DatabaseConnectionInfo)
            SqlHelper.Execute("INSERT INTO eBook_DatabaseConnections (ProgramName, ProgramSectionName, DatabaseType, Server, DatabaseName, UserName, Password) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6) " &
                              "ON DUPLICATE KEY UPDATE DatabaseType = VALUES(DatabaseType), Server = VALUES(Server), DatabaseName = VALUES(DatabaseName), UserName = VALUES(UserName), Password = VALUES(Password)",
                              info.ProgramName, info.ProgramSectionName, CInt(info.DatabaseType), info.Server, info.Database, info.UserName, info.Password)
            info.Id = GetEntityObject(info.ProgramName, info.ProgramSectionName).Id
        End Sub
    End Class
End Namespace

Namespace LORVAVEX.MINETRA.CoreFoundation.Common.BusinessLayer
    Public NotInheritable Class CLS_SQL
        Private Sub New()
        End Sub

        Public Shared Function TableExists(tableName As String, connectionString As String) As Boolean
            Using cn As New MySqlConnection(connectionString)
                cn.Open()
                Using cmd As New MySqlCommand("SELECT COUNT(*) FROM information_schema.TABLES WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = @p0", cn)
                    cmd.Parameters.AddWithValue("@p0", tableName)
                    Return Convert.ToInt32(cmd.ExecuteScalar()) > 0
                End Using
            End Using
        End Function

        ''' <summary>Creates the database on the server when it does not exist.</summary>
        Public Shared Sub CreateDatabase(server As String, userName As String, password As String, database As String)
            Using cn As New MySqlConnection(SqlHelper.BuildConnectionString(server, userName, password, Nothing))
                cn.Open()
                Using cmd As New MySqlCommand("CREATE DATABASE IF NOT EXISTS `" & database.Replace("`", "``") & "` CHARACTER SET utf8mb4", cn)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub
    End Class

    ''' <summary>
    ''' The tables of the generic SQL interface: another program writes invoices into
    ''' FacturaEncabezado / FacturaDetalle and the module reads them.
    ''' </summary>
    Public NotInheritable Class CLS_InterfaseGenericSQLBAL
        Private Sub New()
        End Sub

        ''' <summary>Columns of each table; the last block of each list came with CFDI 3.3.</summary>
        Private Shared ReadOnly Columns As New Dictionary(Of String, String()) From {
            {"FacturaEncabezado", {"Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY", "Serie VARCHAR(25) NULL", "Folio VARCHAR(40) NULL", "Fecha DATETIME NULL",
                                   "RFCReceptor VARCHAR(13) NULL", "NombreReceptor VARCHAR(254) NULL", "Moneda VARCHAR(3) NULL", "TipoCambio DECIMAL(18,6) NULL",
                                   "SubTotal DECIMAL(18,6) NULL", "Descuento DECIMAL(18,6) NULL", "Total DECIMAL(18,6) NULL", "Procesado TINYINT NOT NULL DEFAULT 0",
                                   "UUID VARCHAR(36) NULL", "Mensaje TEXT NULL",
                                   "UsoCFDI VARCHAR(5) NULL", "FormaPago VARCHAR(2) NULL", "MetodoPago VARCHAR(3) NULL", "LugarExpedicion VARCHAR(5) NULL",
                                   "Confirmacion VARCHAR(5) NULL", "TipoRelacion VARCHAR(2) NULL", "ResidenciaFiscal VARCHAR(3) NULL", "NumRegIdTrib VARCHAR(40) NULL"}},
            {"FacturaDetalle", {"Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY", "FacturaId INT NOT NULL", "NoIdentificacion VARCHAR(100) NULL", "Cantidad DECIMAL(18,6) NULL",
                                "Unidad VARCHAR(20) NULL", "Descripcion VARCHAR(1000) NULL", "ValorUnitario DECIMAL(18,6) NULL", "Importe DECIMAL(18,6) NULL",
                                "Descuento DECIMAL(18,6) NULL",
                                "ClaveProdServ VARCHAR(8) NULL", "ClaveUnidad VARCHAR(3) NULL", "ObjetoImp VARCHAR(2) NULL"}}}

        ''' <summary>Creates both tables anew (an existing one is dropped first).</summary>
        Public Shared Sub CreateDatabaseTables(connectionString As String)
            Using cn As New MySqlConnection(connectionString)
                cn.Open()
                For Each table In Columns
                    Run(cn, "DROP TABLE IF EXISTS `" & table.Key & "`")
                    Run(cn, String.Format("CREATE TABLE `{0}` ({1}) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4", table.Key, String.Join(", ", table.Value)))
                Next
            End Using
        End Sub

        ''' <summary>Adds to both tables the columns they lack (those of CFDI 3.3); True when done.</summary>
        Public Shared Function VerifyDatabaseTables33(connectionString As String) As Boolean
            Using cn As New MySqlConnection(connectionString)
                cn.Open()
                For Each table In Columns
                    Dim existing As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
                    Using cmd As New MySqlCommand("SELECT COLUMN_NAME FROM information_schema.COLUMNS WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = @p0", cn)
                        cmd.Parameters.AddWithValue("@p0", table.Key)
                        Using reader = cmd.ExecuteReader()
                            While reader.Read()
                                existing.Add(reader.GetString(0))
                            End While
                        End Using
                    End Using
                    For Each definition In table.Value
                        Dim name As String = definition.Split(" "c)(0)
                        If Not existing.Contains(name) Then Run(cn, String.Format("ALTER TABLE `{0}` ADD COLUMN {1}", table.Key, definition.Replace(" PRIMARY KEY", "")))
                    Next
                Next
            End Using
            Return True
        End Function

        Private Shared Sub Run(cn As MySqlConnection, sql As String)
            Using cmd As New MySqlCommand(sql, cn)
                cmd.ExecuteNonQuery()
            End Using
        End Sub
    End Class
End Namespace
