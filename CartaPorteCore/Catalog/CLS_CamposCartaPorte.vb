Imports System.IO
Imports System.Xml.Linq
Imports CartaPorteCore.EntityObjects
Imports CartaPorteCore.General.CLS_Enumeradores

Namespace Catalog
    ''' <summary>Reads the field catalog Catalog/CamposCartaPorte.xml, shipped beside the core's
    ''' assembly. Every call gives new CLS_Field_Info objects (the forms change them).</summary>
    Public Class CLS_CamposCartaPorte

        ''' <summary>
        ''' The path is built from the application domain's base directory, so it does not depend on
        ''' the process's current working directory.
        ''' </summary>
        Public Shared ReadOnly Property FilePath As String
            Get
                Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Catalog", "CamposCartaPorte.xml")
            End Get
        End Property

        Public Shared Function Load() As List(Of CLS_Field_Info)
            Dim campos As New List(Of CLS_Field_Info)
            ' Each Campo element under the root becomes one field, in document order; other
            ' element names are skipped.
            For Each e As XElement In XDocument.Load(FilePath).Root.Elements("Campo")
                ' Seccion and Obligacion are parsed ignoring case, so a missing or unknown value
                ' makes Enum.Parse throw and the whole Load fails.
                Dim campo As New CLS_Field_Info(
                    DirectCast([Enum].Parse(GetType(eCartaPorteSeccion), CStr(e.@Seccion), True), eCartaPorteSeccion),
                    CStr(e.@Nombre),
                    DirectCast([Enum].Parse(GetType(eTipoObligacion), CStr(e.@Obligacion), True), eTipoObligacion)) With {
                    .Description = CStr(e.@Descripcion),
                    .Pattern = Blank(e.@Patron),
                    .HelpBookName = Blank(e.@Ayuda),
                    .HelpKeyFieldName = Blank(e.@Clave)}
                ' Transporte is a comma-separated list of enum names. For example,
                ' "Autotransporte, TransporteAereo" adds two types. Empty entries are dropped, and
                ' a missing attribute adds none.
                For Each tipo As String In If(e.@Transporte, "").Split({","c}, StringSplitOptions.RemoveEmptyEntries)
                    campo.TipoTransporte.Add(DirectCast([Enum].Parse(GetType(eTipoTransporte), tipo.Trim(), True), eTipoTransporte))
                Next
                campos.Add(campo)
            Next
            Return campos
        End Function

        ''' <summary>An empty attribute means "none" (Nothing), as the forms test for Nothing.</summary>
        Private Shared Function Blank(value As String) As String
            ' This covers both a missing attribute (Nothing) and an empty one ("").
            Return If(String.IsNullOrEmpty(value), Nothing, value)
        End Function
    End Class
End Namespace
