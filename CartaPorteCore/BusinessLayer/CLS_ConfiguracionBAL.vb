Imports System.Collections.Generic
Imports System.Globalization
Imports System.Reflection
Imports CartaPorteCore.DataLayer
Imports CartaPorteCore.EntityObjects

Namespace BusinessLayer
    ''' <summary>Loads and saves the interface configuration (CPAV), one row per property.</summary>
    Public Class CLS_ConfiguracionBAL
        ''' <summary>
        ''' Only properties with both a getter and a setter take part, so Load and Save always cover
        ''' the same set of properties.
        ''' </summary>
        Private Shared Function Propiedades() As IEnumerable(Of PropertyInfo)
            Return GetType(CLS_ConfiguracionInfo).GetProperties().Where(Function(p) p.CanRead AndAlso p.CanWrite)
        End Function

        ''' <summary>The saved configuration, or Nothing when none has been saved.</summary>
        Public Function LoadConfiguracionInterfase() As CLS_ConfiguracionInfo
            Dim valores As Dictionary(Of String, String) = CLS_Configuracion_DAL.GetValues()
            ' An empty store means nothing was ever saved, so callers get Nothing rather than an
            ' object full of default values.
            If valores.Count = 0 Then Return Nothing
            Dim info As New CLS_ConfiguracionInfo
            For Each p As PropertyInfo In Propiedades()
                Dim texto As String = Nothing
                ' A property that is missing from the store, or stored as null, keeps its default
                ' value in the new object.
                If Not valores.TryGetValue(p.Name, texto) OrElse texto Is Nothing Then Continue For
                If p.PropertyType.IsEnum Then
                    ' Enums are stored as their numeric value by Save, so "2" turns back into the
                    ' member whose value is 2; a non-numeric text throws here.
                    p.SetValue(info, [Enum].ToObject(p.PropertyType, Integer.Parse(texto, CultureInfo.InvariantCulture)))
                Else
                    ' The invariant culture keeps values such as "1.5" readable whatever the
                    ' machine's regional settings.
                    p.SetValue(info, Convert.ChangeType(texto, p.PropertyType, CultureInfo.InvariantCulture))
                End If
            Next
            Return info
        End Function

        Public Sub Save(info As CLS_ConfiguracionInfo)
            If info Is Nothing Then Throw New ArgumentNullException(NameOf(info))
            Dim valores As New Dictionary(Of String, String)
            For Each p As PropertyInfo In Propiedades()
                Dim valor As Object = p.GetValue(info)
                ' Enums become Int32 first so that the stored text is numeric, which is what
                ' Load's Integer.Parse expects.
                If valor IsNot Nothing AndAlso p.PropertyType.IsEnum Then valor = Convert.ToInt32(valor)
                ' A null value is stored as Nothing, and Load then skips it.
                valores(p.Name) = If(valor Is Nothing, Nothing, Convert.ToString(valor, CultureInfo.InvariantCulture))
            Next
            CLS_Configuracion_DAL.SaveValues(valores)
        End Sub
    End Class
End Namespace
