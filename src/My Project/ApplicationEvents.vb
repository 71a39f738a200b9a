Namespace My
    Partial Friend Class MyApplication
        ''' <summary>
        ''' With arguments, as the ERP host launches the module, the first is the menu key and the
        ''' rest are its parameters: the option runs and the process ends. With none, the main
        ''' window opens.
        ''' </summary>
        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            If e.CommandLine.Count = 0 Then Exit Sub
            e.Cancel = True
            Try
                Dim menuOption As New Global.CartaPorte.Classes.CLS_MenuOption(e.CommandLine(0))
                menuOption.ParameterList = e.CommandLine.Skip(1).ToList()
                menuOption.PerformOption()
            Catch ex As Exception
                Console.Error.WriteLine(ex.Message)
                MessageBox.Show(ex.Message, "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Environment.ExitCode = 1
            End Try
        End Sub
    End Class
End Namespace
