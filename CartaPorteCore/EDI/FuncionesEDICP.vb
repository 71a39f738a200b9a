Imports System.Globalization
Imports System.Reflection
Imports System.Xml.Linq
Imports CartaPorteCore.EntityObjects
Imports CartaPorteCore.General.CLS_Enumeradores

Namespace Global.EDICartaPorteCore.Funciones
    ''' <summary>
    ''' Reads an EDI Carta Porte XML document (CPAT). The root is &lt;CartaPorte&gt;; its attributes and
    ''' child elements are named as the properties of CLS_ComplementoCartaPorte_Info, and so on down:
    ''' an element names a section or a list, each child of a list element is one item, and the
    ''' attributes of a list element (e.g. &lt;Mercancias PesoBrutoTotal=...&gt;) belong to the object
    ''' that holds the list. The root also takes the complement's short names TranspInternac,
    ''' EntradaSalidaMerc and TotalDistRec, and carries the document's own data (Version,
    ''' IdentificadorUUID or IdCCP, Instruccion, RFCContratante ...), which the complement does not keep.
    ''' Names the complement does not have are left to the document header.
    ''' </summary>
    Public Class FuncionesEDICP

        Private Shared ReadOnly AliasRaiz As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
            {"TranspInternac", "TransporteInternacional"},
            {"EntradaSalidaMerc", "EntradaSalidaMercancia"},
            {"TotalDistRec", "TotalDistanciaRecorrida"}}

        ''' <summary>The complement of the file; Nothing when the file cannot be read as one
        ''' (Read gives the reason).</summary>
        Public Function Deserialize(path As String) As CLS_ComplementoCartaPorte_Info
            Try
                Return Read(path)
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        ''' <summary>The complement of the file; throws with the reason when it cannot be read.</summary>
        Public Shared Function Read(path As String) As CLS_ComplementoCartaPorte_Info
            Dim raiz As XElement = LoadRoot(path)
            ' A section the file does not give stays Nothing, so only the given ones are stored.
            Dim cp As New CLS_ComplementoCartaPorte_Info
            cp.Transporte = New CLS_ComplementoCartaPorte_Info.CLS_TipoTransporte_Info With {
                .AutotransporteFederal = Nothing, .TransporteMaritimo = Nothing, .TransporteAereo = Nothing, .TransporteFerroviario = Nothing}
            Fill(cp, raiz, AliasRaiz)

            If Not cp.Ubicaciones.Any(Function(u) u.TipoUbicacion = eTipoUbicacion.Origen) Then Throw New FormatException("El documento no tiene una ubicación de origen.")
            If Not cp.Ubicaciones.Any(Function(u) u.TipoUbicacion = eTipoUbicacion.Destino) Then Throw New FormatException("El documento no tiene una ubicación de destino.")
            If cp.Mercancias.Count = 0 Then Throw New FormatException("El documento no tiene mercancías.")
            If cp.NumTotalMercancias = 0 Then cp.NumTotalMercancias = cp.Mercancias.Count
            If cp.TipoTransporte = eTipoTransporte.NoDefinido AndAlso Not String.IsNullOrEmpty(cp.FiguraCveTransporte) Then
                cp.TipoTransporte = CType(ToValue(GetType(eTipoTransporte), cp.FiguraCveTransporte, "FiguraCveTransporte"), eTipoTransporte)
            End If
            Return cp
        End Function

        ''' <summary>
        ''' The document's own data: the root's attributes (IdCCP also as IdentificadorUUID) and the
        ''' first goods guide's (GuiasIdentificacion: NumeroGuiaIdentificacion, DescripGuiaIdentificacion,
        ''' PesoGuiaIdentificacion). Throws with the reason when the file is not such a document.
        ''' </summary>
        Public Shared Function ReadHeader(path As String) As Dictionary(Of String, String)
            Dim raiz As XElement = LoadRoot(path)
            Dim header As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Dim guia As XElement = raiz.Descendants().FirstOrDefault(Function(e) e.Name.LocalName = "GuiasIdentificacion")
            For Each a As XAttribute In If(guia Is Nothing, raiz.Attributes(), raiz.Attributes().Concat(guia.Attributes()))
                If Not a.IsNamespaceDeclaration Then header(a.Name.LocalName) = a.Value
            Next
            If Not header.ContainsKey("IdentificadorUUID") AndAlso header.ContainsKey("IdCCP") Then header("IdentificadorUUID") = header("IdCCP")
            Return header
        End Function

        Private Shared Function LoadRoot(path As String) As XElement
            If Not IO.File.Exists(path) Then Throw New IO.FileNotFoundException(String.Format("No existe el archivo {0}.", path))
            Dim doc As XDocument
            Try
                doc = XDocument.Load(path)
            Catch ex As Xml.XmlException
                Throw New FormatException(String.Format("El archivo no es un XML válido: {0}", ex.Message), ex)
            End Try
            If doc.Root.Name.LocalName <> "CartaPorte" Then
                Throw New FormatException(String.Format("El documento no es una Carta Porte (su raíz es <{0}>).", doc.Root.Name.LocalName))
            End If
            Return doc.Root
        End Function

        ''' <summary>Sets obj's properties from the element's attributes and child elements.</summary>
        Private Shared Sub Fill(obj As Object, element As XElement, Optional aliases As Dictionary(Of String, String) = Nothing)
            For Each a As XAttribute In element.Attributes()
                If a.IsNamespaceDeclaration Then Continue For
                Dim name As String = a.Name.LocalName
                If aliases IsNot Nothing AndAlso aliases.ContainsKey(name) Then name = aliases(name)
                Dim p As PropertyInfo = Writable(obj, name)
                If p IsNot Nothing Then p.SetValue(obj, ToValue(p.PropertyType, a.Value, element.Name.LocalName & "/@" & a.Name.LocalName))
            Next
            For Each child As XElement In element.Elements()
                Dim p As PropertyInfo = obj.GetType().GetProperty(child.Name.LocalName, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
                If p Is Nothing OrElse p.PropertyType.IsValueType OrElse p.PropertyType Is GetType(String) Then Continue For
                Dim value As Object = p.GetValue(obj)
                If value Is Nothing Then
                    value = Activator.CreateInstance(p.PropertyType)
                    p.SetValue(obj, value)
                End If
                If p.PropertyType.IsGenericType AndAlso p.PropertyType.GetGenericTypeDefinition() Is GetType(List(Of )) Then
                    Dim itemType As Type = p.PropertyType.GetGenericArguments()(0)
                    For Each itemElement As XElement In child.Elements()
                        Dim item As Object = Activator.CreateInstance(itemType)
                        Fill(item, itemElement)
                        DirectCast(value, IList).Add(item)
                    Next
                    ' The list element's own attributes are the holder's (totals of the goods ...).
                    Fill(obj, New XElement(child.Name, child.Attributes()), aliases)
                Else
                    Fill(value, child)
                End If
            Next
        End Sub

        Private Shared Function Writable(obj As Object, name As String) As PropertyInfo
            Dim p As PropertyInfo = obj.GetType().GetProperty(name, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
            If p Is Nothing OrElse Not p.CanWrite Then Return Nothing
            Dim t As Type = p.PropertyType
            If t Is GetType(String) OrElse t.IsValueType Then Return p
            Return Nothing
        End Function

        ''' <summary>The text as a value of the property's type; a wrong value gives the reason.</summary>
        Private Shared Function ToValue(t As Type, text As String, where As String) As Object
            Dim s As String = text.Trim()
            Try
                If t Is GetType(String) Then Return text
                If t Is GetType(Decimal) Then Return Decimal.Parse(s, NumberStyles.Number, CultureInfo.InvariantCulture)
                If t Is GetType(Integer) Then Return Integer.Parse(s, NumberStyles.Integer, CultureInfo.InvariantCulture)
                If t Is GetType(Date) Then Return Date.Parse(s, CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces)
                If t Is GetType(Boolean) Then
                    Select Case s.ToLowerInvariant()
                        Case "1", "true", "sí", "si" : Return True
                        Case "0", "false", "no", "" : Return False
                    End Select
                ElseIf t.IsEnum Then
                    Dim v As Object = [Enum].Parse(t, s, True)
                    If [Enum].IsDefined(t, v) Then Return v
                End If
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException OrElse TypeOf ex Is ArgumentException
            End Try
            Throw New FormatException(String.Format("Valor no válido en {0}: '{1}'.", where, text))
        End Function
    End Class
End Namespace
