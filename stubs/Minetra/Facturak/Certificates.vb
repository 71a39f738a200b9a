' Stand-in for the e-invoicing satellite's signing certificates (CSD) and the SAT's published list
' of certificates (LORVAVEX.MINETRA.Satelites.Facturak.CLS_CertificadoBAL), tables eFact_Certificados
' and eFact_SatCertificados. The SAT list comes from its local replacement: appSetting
' "SatCertificateListUrl" (a file: or http: address, or a path relative to the program's folder),
' default Outside/SAT/CSD.txt beside the program.
Imports System.Data
Imports System.Globalization
Imports System.Security.Cryptography.X509Certificates
Imports LORVAVEX.EVRERA.DataAccess
Imports MySqlConnector

Namespace LORVAVEX.MINETRA.Satelites.Facturak
    Public Class CLS_CertificadoBAL
        Private Const ListColumns As String = "NUM_DOC, SerialNumber, Rfc, ValidFrom, ValidTo, Active"
        Private m_ConnectionString As String

        ''' <summary>The database the certificates live in; the program's connection unless set.</summary>
        Public Property ConnectionString As String
            Get
                Return If(String.IsNullOrEmpty(m_ConnectionString), SqlHelper.ConnectionString, m_ConnectionString)
            End Get
            Set(value As String)
                m_ConnectionString = value
            End Set
        End Property

        ''' <summary>The caller's working folder for certificate files; this stand-in signs from the stored bytes and only keeps it.</summary>
        Public Property TempPath As String

        ''' <summary>The stored certificates, without their files: NUM_DOC, SerialNumber, Rfc, ValidFrom, ValidTo, Active.</summary>
        Public Function GetCertificadosTable() As DataTable
            Return Query("SELECT " & ListColumns & " FROM eFact_Certificados ORDER BY ValidFrom DESC")
        End Function

        Public Function GetCertificado(id As Integer) As CLS_CertificadoInfo
            Dim dt = Query("SELECT * FROM eFact_Certificados WHERE NUM_DOC=@p0", id)
            Return If(dt.Rows.Count = 0, Nothing, ToInfo(dt.Rows(0)))
        End Function

        ''' <summary>
        ''' The active certificate in force at <paramref name="fecha"/>: of the active ones already
        ''' valid then, the most recent. Its expiry is left to the caller, which warns about it.
        ''' </summary>
        Public Function GetCertificadoActivo(fecha As Date) As CLS_CertificadoInfo
            Dim dt = Query("SELECT * FROM eFact_Certificados WHERE Active=1 AND ValidFrom<=@p0 ORDER BY ValidFrom DESC LIMIT 1", fecha)
            Return If(dt.Rows.Count = 0, Nothing, ToInfo(dt.Rows(0)))
        End Function

        Public Sub Delete(info As CLS_CertificadoInfo)
            If info Is Nothing Then Throw New ArgumentException("El certificado no existe.")
            Execute("DELETE FROM eFact_Certificados WHERE NUM_DOC=@p0", info.Id)
        End Sub

        ''' <summary>Adds the certificate (Id 0) or updates it; returns its Id. A serial number is stored once.</summary>
        Public Function Save(info As CLS_CertificadoInfo) As Integer
            Using cn = SqlHelper.OpenConnection(ConnectionString)
                Dim same = SqlHelper.CreateCommand(cn, "SELECT NUM_DOC FROM eFact_Certificados WHERE SerialNumber=@p0 AND NUM_DOC<>@p1", {info.SerialNumber, info.Id}).ExecuteScalar()
                If same IsNot Nothing Then Throw New InvalidOperationException(String.Format("El certificado {0} ya está registrado.", info.SerialNumber))
                Dim values() As Object = {info.SerialNumber, info.Rfc, info.ValidFrom, info.ValidTo, info.Active, info.Certificate, info.PrivateKey, info.KeyPassword, info.Id}
                If info.Id > 0 Then
                    SqlHelper.CreateCommand(cn, "UPDATE eFact_Certificados SET SerialNumber=@p0, Rfc=@p1, ValidFrom=@p2, ValidTo=@p3, Active=@p4, Certificate=@p5, " &
                                            "PrivateKey=@p6, KeyPassword=@p7 WHERE NUM_DOC=@p8", values).ExecuteNonQuery()
                Else
                    Dim cmd = SqlHelper.CreateCommand(cn, "INSERT INTO eFact_Certificados (SerialNumber, Rfc, ValidFrom, ValidTo, Active, Certificate, PrivateKey, KeyPassword) " &
                                                      "VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7)", values.Take(8).ToArray())
                    cmd.ExecuteNonQuery()
                    info.Id = CInt(cmd.LastInsertedId)
                End If
            End Using
            Return info.Id
        End Function

        ''' <summary>
        ''' Reads a certificate from its .cer file (DER or PEM) with its .key file and password, ready to
        ''' Save; the password must open the key and the key must be the certificate's. The serial
        ''' number is the SAT's certificate number (the serial's bytes are its digits).
        ''' </summary>
        Public Function ReadCertificateFiles(cerPath As String, keyPath As String, password As String) As CLS_CertificadoInfo
            If Not IO.File.Exists(cerPath) Then Throw New IO.FileNotFoundException("No se encuentra el archivo del certificado (.cer).", cerPath)
            If Not IO.File.Exists(keyPath) Then Throw New IO.FileNotFoundException("No se encuentra el archivo de la llave privada (.key).", keyPath)
            If String.IsNullOrEmpty(password) Then Throw New ArgumentException("Indique la contraseña de la llave privada.")
            Dim cer As X509Certificate2
            Try
                cer = New X509Certificate2(IO.File.ReadAllBytes(cerPath))
            Catch ex As Security.Cryptography.CryptographicException
                Throw New ArgumentException("El archivo .cer no es un certificado válido: " & ex.Message, ex)
            End Try
            Dim key As Byte() = IO.File.ReadAllBytes(keyPath)
            ' A .key file is an encrypted PKCS#8 structure in DER: one SEQUENCE (tag 0x30).
            If key.Length < 2 OrElse key(0) <> &H30 Then Throw New ArgumentException("El archivo .key no es una llave privada válida.")
            CheckKeyPair(cer, key, password)
            Dim rfc = Text.RegularExpressions.Regex.Match(cer.Subject, "2\.5\.4\.45=""?([A-Z&Ñ0-9]+)")
            Return New CLS_CertificadoInfo With {
                .SerialNumber = SatSerial(cer.GetSerialNumber()), .Rfc = If(rfc.Success, rfc.Groups(1).Value, String.Empty),
                .ValidFrom = cer.NotBefore, .ValidTo = cer.NotAfter, .Active = True,
                .Certificate = cer.RawData, .PrivateKey = key, .KeyPassword = password}
        End Function

        ''' <summary>True once the SAT's list of certificates has been downloaded into this database.</summary>
        Public Function SatCertificateTableExists() As Boolean
            Return CInt(Query("SELECT COUNT(*) FROM information_schema.TABLES WHERE TABLE_SCHEMA=DATABASE() AND TABLE_NAME='eFact_SatCertificados'").Rows(0)(0)) > 0 _
                AndAlso CInt(Query("SELECT COUNT(*) FROM eFact_SatCertificados").Rows(0)(0)) > 0
        End Function

        ''' <summary>
        ''' Downloads the SAT's list of certificates from its replacement and stores it in place of the
        ''' previous one. Lines: serial|valid from|valid to|RFC|state (the first line holds the names).
        ''' </summary>
        Public Function DownloadCertificatesFromSAT() As Boolean
            Dim text As String = ReadOutside(OutsideUri("SatCertificateListUrl", "Outside/SAT/CSD.txt"))
            Using cn = SqlHelper.OpenConnection(ConnectionString), tx = cn.BeginTransaction()
                Dim clear = SqlHelper.CreateCommand(cn, "DELETE FROM eFact_SatCertificados", Nothing)
                clear.Transaction = tx
                clear.ExecuteNonQuery()
                Dim insert = SqlHelper.CreateCommand(cn, "INSERT INTO eFact_SatCertificados (SerialNumber, ValidFrom, ValidTo, Rfc, Estado) VALUES (@p0,@p1,@p2,@p3,@p4)", {"", Date.MinValue, Date.MinValue, "", ""})
                insert.Transaction = tx
                For Each line In text.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                    Dim f = line.Split("|"c)
                    Dim validFrom, validTo As Date
                    If f.Length < 5 OrElse Not TryDate(f(1), validFrom) OrElse Not TryDate(f(2), validTo) Then Continue For
                    insert.Parameters(0).Value = f(0).Trim()
                    insert.Parameters(1).Value = validFrom
                    insert.Parameters(2).Value = validTo
                    insert.Parameters(3).Value = f(3).Trim()
                    insert.Parameters(4).Value = f(4).Trim()
                    insert.ExecuteNonQuery()
                Next
                tx.Commit()
            End Using
            Return True
        End Function

        ''' <summary>The downloaded SAT list, filtered by serial number or RFC when a text is given.</summary>
        Public Function GetSatCertificadosTable(filtro As String) As DataTable
            Return Query("SELECT SerialNumber, Rfc, ValidFrom, ValidTo, Estado FROM eFact_SatCertificados WHERE @p0='' OR SerialNumber LIKE @p1 OR Rfc LIKE @p1 ORDER BY Rfc, ValidFrom",
                         If(filtro, "").Trim(), "%" & If(filtro, "").Trim() & "%")
        End Function

        Private Shared Function TryDate(text As String, ByRef value As Date) As Boolean
            Return Date.TryParse(text.Trim(), CultureInfo.InvariantCulture, DateTimeStyles.None, value)
        End Function

        ''' <summary>The certificate number: the serial's bytes read as characters when they are all digits, else its hex.</summary>
        Private Shared Function SatSerial(littleEndian As Byte()) As String
            Dim bytes = littleEndian.Reverse().ToArray()
            If bytes.All(Function(b) b >= &H30 AndAlso b <= &H39) Then Return Text.Encoding.ASCII.GetString(bytes)
            Return String.Concat(bytes.Select(Function(b) b.ToString("X2")))
        End Function

        Private Function Query(sql As String, ParamArray values() As Object) As DataTable
            Using cn = SqlHelper.OpenConnection(ConnectionString), da As New MySqlDataAdapter(SqlHelper.CreateCommand(cn, sql, values))
                Dim dt As New DataTable
                da.Fill(dt)
                Return dt
            End Using
        End Function

        Private Sub Execute(sql As String, ParamArray values() As Object)
            Using cn = SqlHelper.OpenConnection(ConnectionString)
                SqlHelper.CreateCommand(cn, sql, values).ExecuteNonQuery()
            End Using
        End Sub

        Private Shared Function ToInfo(r As DataRow) As CLS_CertificadoInfo
            Return New CLS_CertificadoInfo With {.Id = Num(r, "NUM_DOC"), .SerialNumber = Txt(r, "SerialNumber"), .Rfc = Txt(r, "Rfc"),
                .ValidFrom = CDate(r("ValidFrom")), .ValidTo = CDate(r("ValidTo")), .Active = Num(r, "Active") <> 0,
                .Certificate = TryCast(r("Certificate"), Byte()), .PrivateKey = TryCast(r("PrivateKey"), Byte()), .KeyPassword = Txt(r, "KeyPassword")}
        End Function
    End Class
End Namespace
