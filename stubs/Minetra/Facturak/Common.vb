' Shared helpers of the e-invoicing satellite stand-in (Facturak): reading row values, and
' reaching the local replacements of the outside servers through the program's appSettings.
Imports System.Configuration
Imports System.Data

Namespace LORVAVEX.MINETRA.Satelites.Facturak
    Friend Module FacturakCommon
        Friend Function Txt(r As DataRow, column As String) As String
            Return If(IsDBNull(r(column)), String.Empty, CStr(r(column)))
        End Function

        Friend Function Num(r As DataRow, column As String) As Integer
            Return If(IsDBNull(r(column)), 0, CInt(r(column)))
        End Function

        ''' <summary>
        ''' The address of an outside server's replacement: appSetting <paramref name="key"/>, else
        ''' <paramref name="defaultLocation"/>. A relative path is taken from the program's folder,
        ''' so the defaults point at the Outside folder shipped beside the program.
        ''' </summary>
        Friend Function OutsideUri(key As String, defaultLocation As String) As Uri
            Dim location As String = ConfigurationManager.AppSettings(key)
            If String.IsNullOrWhiteSpace(location) Then location = defaultLocation
            Dim absolute As Uri = Nothing
            If Uri.TryCreate(location, UriKind.Absolute, absolute) Then Return absolute
            Return New Uri(IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, location)))
        End Function

        ''' <summary>Reads an outside server's answer (file: or http: address) as text.</summary>
        Friend Function ReadOutside(address As Uri) As String
            Using client As New Net.WebClient With {.Encoding = Text.Encoding.UTF8}
                Return client.DownloadString(address)
            End Using
        End Function
    End Module
End Namespace
