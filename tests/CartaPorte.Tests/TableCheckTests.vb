Imports System.IO.Pipes
Imports System.Text
Imports CartaPorte.Classes
Imports LORVAVEX.EVRERA.DataAccess
Imports Xunit

''' <summary>The table check from the menu, the silent check over the pipe, an unknown key.</summary>
Public Class TableCheckTests
    <Fact>
    Public Sub Chk_OnAnEmptyDatabase_CreatesTheTablesAndReportsSuccess()
        ' Recreate leaves an empty database with no tables, unlike Reset, so CHK has to build the
        ' schema itself.
        TestDatabase.Recreate()
        Using ui As New UiDriver()
            Call New CLS_MenuOption("CHK").PerformOption()
            ' Only the second of the two messages is checked.
            Assert.Equal(2, ui.Messages.Count)
            Assert.Equal("Proceso de verificación terminado correctamente.", ui.Messages(1))
        End Using
        ' The count succeeds only if CP_Complemento exists, and a fresh schema leaves it empty.
        Assert.Equal(0L, Convert.ToInt64(SqlHelper.Scalar("SELECT COUNT(*) FROM CP_Complemento")))
        Assert.Equal(1L, Convert.ToInt64(SqlHelper.Scalar("SELECT COUNT(*) FROM eBook_Subsets WHERE SubsetKey = @p0", "Subset_Operadores")))
    End Sub

    <Fact>
    Public Sub ChkAuto_RunAsTheProgram_ReportsProgressOverThePipeAndExits()
        TestDatabase.Recreate()
        Dim received As New StringBuilder()
        ' The server is created before the program starts so its connection cannot be missed.
        Using server As New NamedPipeServerStream("ConnectionServer")
            Dim exe As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CartaPorte.exe")
            ' CHKAUTO runs the check without windows; the connection variable points the child at
            ' the test database.
            Dim start As New ProcessStartInfo("mono", """" & exe & """ CHKAUTO") With {.UseShellExecute = False}
            start.EnvironmentVariables("CARTAPORTE_CONNECTION") = SqlHelper.ConnectionString
            Using program As Process = Process.Start(start)
                server.WaitForConnection()
                Dim buffer(4095) As Byte
                Do
                    Dim read As Integer = server.Read(buffer, 0, buffer.Length)
                    ' Zero bytes means the child closed its end, so the whole report has been
                    ' read.
                    If read = 0 Then Exit Do
                    received.Append(Encoding.ASCII.GetString(buffer, 0, read))
                Loop
                Assert.True(program.WaitForExit(60000))
                Assert.Equal(0, program.ExitCode)
            End Using
        End Using
        Assert.DoesNotContain("[ERROR]", received.ToString())
        ' The report must end on full progress.
        Assert.EndsWith("[PROGRESS]100", received.ToString())
        Assert.Equal(0L, Convert.ToInt64(SqlHelper.Scalar("SELECT COUNT(*) FROM CP_Complemento")))
    End Sub

    <Fact>
    Public Sub UnknownKey_ReachesTheCallerTrimmedAndUpperCased()
        Dim ex = Assert.Throws(Of Exception)(Sub() Call New CLS_MenuOption(" xyz ").PerformOption())
        ' The key reaches the error text trimmed and upper-cased, and with no UiDriver the
        ' exception reaches the caller.
        Assert.Equal("No existe la opción [XYZ]", ex.Message)
    End Sub
End Class
