' Part of the e-invoicing satellite stand-in (Facturak): opens a certificate's .key file (PKCS#8
' encrypted with PBES2: PBKDF2 with HMAC-SHA1/SHA256, and 3DES or AES in CBC) with its password and
' tells whether the key belongs to the certificate (same RSA modulus). .NET Framework 4.8 has no
' reader for encrypted PKCS#8, so the DER is read here.
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates

Namespace LORVAVEX.MINETRA.Satelites.Facturak
    Friend Module SatPrivateKey
        Private Const OidPbes2 As String = "2A864886F70D01050D"
        Private Const OidPbkdf2 As String = "2A864886F70D01050C"
        Private Const OidHmacSha256 As String = "2A864886F70D0209"
        Private Const OidDesEde3Cbc As String = "2A864886F70D0307"
        Private Const OidAesCbcPrefix As String = "6086480165030401"

        ''' <summary>Throws with the reason when the password does not open the key or the key is not the certificate's.</summary>
        Friend Sub CheckKeyPair(cer As X509Certificate2, key As Byte(), password As String)
            Dim info As Byte() = Nothing
            Dim keyModulus As Byte()
            Try
                info = Decrypt(key, password)
                ' PrivateKeyInfo { version, algorithm, privateKey OCTET STRING { RSAPrivateKey { version, modulus, ... } } }
                Dim rsaKey = Content(info, Children(info, 0)(2))
                keyModulus = Trim0(Content(rsaKey, Children(rsaKey, 0)(1)))
            Catch ex As Exception When info IsNot Nothing OrElse TypeOf ex Is CryptographicException
                ' A wrong password fails the padding or, rarely, yields bytes that do not read as a key.
                Throw New ArgumentException("La contraseña no corresponde a la llave privada.", ex)
            End Try
            Dim pub = cer.GetPublicKey()
            Dim certModulus = Trim0(Content(pub, Children(pub, 0)(0)))
            If Not keyModulus.SequenceEqual(certModulus) Then Throw New ArgumentException("La llave privada no corresponde al certificado.")
        End Sub

        ''' <summary>The decrypted PrivateKeyInfo of an EncryptedPrivateKeyInfo encrypted with PBES2.</summary>
        Private Function Decrypt(key As Byte(), password As String) As Byte()
            Dim top = Children(key, 0)
            Dim alg = Children(key, top(0))
            If Hex(Content(key, alg(0))) <> OidPbes2 Then Throw New ArgumentException("El cifrado de la llave privada no está soportado (se espera PKCS#8 con PBES2).")
            Dim pbes2 = Children(key, alg(1))
            Dim kdf = Children(key, pbes2(0))
            If Hex(Content(key, kdf(0))) <> OidPbkdf2 Then Throw New ArgumentException("La derivación de la llave privada no está soportada.")
            Dim kdfParams = Children(key, kdf(1))
            Dim salt = Content(key, kdfParams(0))
            Dim iterations = Content(key, kdfParams(1)).Aggregate(0, Function(n, b) (n << 8) Or b)
            Dim useSha256 = kdfParams.Count > 2 AndAlso key(kdfParams.Last()) = &H30 AndAlso Hex(Content(key, Children(key, kdfParams.Last())(0))) = OidHmacSha256
            Dim scheme = Children(key, pbes2(1))
            Dim cipherOid = Hex(Content(key, scheme(0)))
            Dim iv = Content(key, scheme(1))
            Dim cipher As SymmetricAlgorithm
            Dim keySize As Integer
            If cipherOid = OidDesEde3Cbc Then
                cipher = TripleDES.Create() : keySize = 24
            ElseIf cipherOid.StartsWith(OidAesCbcPrefix) Then
                cipher = Aes.Create() : keySize = If(cipherOid.EndsWith("02"), 16, If(cipherOid.EndsWith("16"), 24, 32))
            Else
                Throw New ArgumentException("El cifrado de la llave privada no está soportado.")
            End If
            Using cipher
                cipher.Mode = CipherMode.CBC : cipher.Padding = PaddingMode.PKCS7
                Dim secret = Text.Encoding.UTF8.GetBytes(password)
                Using mac As HMAC = If(useSha256, CType(New HMACSHA256(secret), HMAC), New HMACSHA1(secret))
                    Using dec = cipher.CreateDecryptor(Pbkdf2(mac, salt, iterations, keySize), iv)
                        Dim data = Content(key, top(1))
                        Return dec.TransformFinalBlock(data, 0, data.Length)
                    End Using
                End Using
            End Using
        End Function

        Private Function Pbkdf2(hmac As HMAC, salt As Byte(), iterations As Integer, length As Integer) As Byte()
            Dim result As New List(Of Byte)
            Dim block As Integer = 1
            While result.Count < length
                Dim u = hmac.ComputeHash(salt.Concat(BitConverter.GetBytes(block).Reverse()).ToArray())
                Dim t = CType(u.Clone(), Byte())
                For i = 2 To iterations
                    u = hmac.ComputeHash(u)
                    For j = 0 To t.Length - 1 : t(j) = t(j) Xor u(j) : Next
                Next
                result.AddRange(t)
                block += 1
            End While
            Return result.Take(length).ToArray()
        End Function

        ''' <summary>Offsets of the elements inside the constructed DER element at <paramref name="offset"/>.</summary>
        Private Function Children(der As Byte(), offset As Integer) As List(Of Integer)
            Dim start, length As Integer
            Header(der, offset, start, length)
            Dim result As New List(Of Integer)
            Dim p = start
            While p < start + length
                result.Add(p)
                Dim s, l As Integer
                Header(der, p, s, l)
                p = s + l
            End While
            Return result
        End Function

        Private Function Content(der As Byte(), offset As Integer) As Byte()
            Dim start, length As Integer
            Header(der, offset, start, length)
            Return der.Skip(start).Take(length).ToArray()
        End Function

        Private Sub Header(der As Byte(), offset As Integer, ByRef start As Integer, ByRef length As Integer)
            If offset + 1 >= der.Length Then Throw New ArgumentException("El archivo .key no es una llave privada válida.")
            Dim b = der(offset + 1)
            start = offset + 2
            If b < &H80 Then
                length = b
            Else
                length = 0
                For i = 1 To b And &H7F
                    length = (length << 8) Or der(start) : start += 1
                Next
            End If
            If start + length > der.Length Then Throw New ArgumentException("El archivo .key no es una llave privada válida.")
        End Sub

        Private Function Hex(bytes As Byte()) As String
            Return String.Concat(bytes.Select(Function(x) x.ToString("X2")))
        End Function

        Private Function Trim0(bytes As Byte()) As Byte()
            Return bytes.SkipWhile(Function(x) x = 0).ToArray()
        End Function
    End Module
End Namespace
