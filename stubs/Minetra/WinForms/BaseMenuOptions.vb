' Stand-in for the host framework's menu option base class (LORVAVEX.MINETRA.WinForms.BaseMenuOptions):
' the host builds a module's option with its key and hands it the parameters that followed the key.
Namespace LORVAVEX.MINETRA.WinForms
    Public MustInherit Class BaseMenuOptions
        Public Sub New(ByVal MenuOptionKeys As String)
            OptionKeys = If(MenuOptionKeys, String.Empty)
        End Sub

        ''' <summary>The menu key, as the host received it (e.g. "CPAF").</summary>
        Public Property OptionKeys As String

        ''' <summary>The parameters that followed the key (e.g. {"01"}).</summary>
        Public Property ParameterList As New List(Of String)

        Public MustOverride Sub PerformOption()
    End Class
End Namespace
