' Stand-in for the host framework's session globals (LORVAVEX.PROCNASA.GLOBAL): the licence serial
' and the logged-in user, read from the program's appSettings ("LicenseSerial", "UserLogin").
Imports System.Configuration

Namespace LORVAVEX.PROCNASA
    Public NotInheritable Class [GLOBAL]
        Private Sub New()
        End Sub

        Public NotInheritable Class CONFIG
            Private Sub New()
            End Sub

            ''' <summary>
            ''' The licence serial of this installation (appSetting "LicenseSerial"); the environment
            ''' variable CARTAPORTE_LICENSE, when set, takes its place, as CARTAPORTE_CONNECTION does
            ''' for the connection string.
            ''' </summary>
            Public Shared ReadOnly Property LicenseSerial As String
                Get
                    Dim fromEnvironment As String = Environment.GetEnvironmentVariable("CARTAPORTE_LICENSE")
                    If Not String.IsNullOrEmpty(fromEnvironment) Then Return fromEnvironment
                    Return If(ConfigurationManager.AppSettings("LicenseSerial"), String.Empty)
                End Get
            End Property
        End Class

        Public Class UserInfo
            Public Property Login As String
        End Class

        ''' <summary>The user the host started the module for (appSetting "UserLogin", else the OS user).</summary>
        Public Shared ReadOnly Property gUsuario As UserInfo
            Get
                Dim login As String = ConfigurationManager.AppSettings("UserLogin")
                If String.IsNullOrEmpty(login) Then login = Environment.UserName
                Return New UserInfo With {.Login = login}
            End Get
        End Property
    End Class
End Namespace
