Imports CartaPorte.Classes
Imports CartaPorteCore.BusinessLayer
Imports CartaPorteCore.EntityObjects
Imports CartaPorteCore.General.CLS_Enumeradores
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports LORVAVEX.EVRERA.BackgroundTask
Imports Xunit

''' <summary>The rules the capture screens rest on: the field catalog, the catalog keys, the subsets.</summary>
Public Class FieldRulesTests
    ''' <summary>
    ''' Builds a layout item for the control and lets ShowHideField apply the catalog rules for that
    ''' section and transport type. The field catalog is loaded from the BAL on every call.
    ''' </summary>
    Private Shared Function Field(control As Control, name As String, section As eCartaPorteSeccion, transport As eTipoTransporte) As LayoutControlItem
        Dim item As New LayoutControlItem With {.Control = control, .Text = name}
        CLS_Funciones.ShowHideField(transport, New CLS_OperacionCartaPorte_BAL().GetCamposCartaPorte(), item, name, section)
        Return item
    End Function

    <Fact>
    Public Sub FieldIsValid_RequiredFieldLeftEmptyIsRefused_FilledOrOptionalPasses()
        Dim descripcion = Field(New TextEdit(), "Descripcion", eCartaPorteSeccion.BienesTransp, eTipoTransporte.Autotransporte)
        ' Descripcion in BienesTransp is required for road transport. Left empty, it throws with
        ' the field's display caption, not its key.
        Dim ex = Assert.Throws(Of Exception)(Sub() CLS_Funciones.FieldIsValid(descripcion))
        Assert.Equal("El campo [Descripción] es obligatorio.", ex.Message)
        descripcion.Control.Text = "Cajas de cartón"
        CLS_Funciones.FieldIsValid(descripcion)

        ' EntradaSalidaMerc in the header is optional, so an empty value passes without throwing.
        Dim opcional = Field(New TextEdit(), "EntradaSalidaMerc", eCartaPorteSeccion.Encabezado, eTipoTransporte.Autotransporte)
        CLS_Funciones.FieldIsValid(opcional)
    End Sub

    <Fact>
    Public Sub ShowHideField_DependsOnTheTransportType()
        ' ClaveSTCC is shown and required for rail, so an empty value fails validation.
        Dim rail = Field(New TextEdit(), "ClaveSTCC", eCartaPorteSeccion.BienesTransp, eTipoTransporte.TrasporteFerroviario)
        Assert.Equal(DevExpress.XtraLayout.Utils.LayoutVisibility.Always, rail.Visibility)
        Assert.Throws(Of Exception)(Sub() CLS_Funciones.FieldIsValid(rail))

        Dim road = Field(New TextEdit(), "CargoPorTasacion", eCartaPorteSeccion.Mercancias, eTipoTransporte.Autotransporte)
        ' CargoPorTasacion is hidden for road transport, and a hidden empty field passes
        ' validation.
        Assert.Equal(DevExpress.XtraLayout.Utils.LayoutVisibility.Never, road.Visibility)
        CLS_Funciones.FieldIsValid(road)
    End Sub

    <Fact>
    Public Sub FieldIsValid_PatternIsChecked()
        Dim clave = Field(New TextEdit With {.Text = "9"}, "CveTransporte", eCartaPorteSeccion.DatosFacturacion, eTipoTransporte.Autotransporte)
        ' The second argument turns on the pattern check. "9" fails the pattern quoted in the
        ' message, while "01" passes.
        Dim ex = Assert.Throws(Of Exception)(Sub() CLS_Funciones.FieldIsValid(clave, True))
        Assert.Equal("El valor del campo [Clave de Transporte] no tiene el formato correcto (^0[1-5]$).", ex.Message)
        clave.Control.Text = "01"
        CLS_Funciones.FieldIsValid(clave, True)
    End Sub

    <Fact>
    Public Sub ExistsInCatalog_KnownKeyPasses_UnknownKeyIsRefused()
        ' Starts from a reset database and downloads the catalogs, so the key lookup below has
        ' data to search.
        TestDatabase.Reset()
        Call New CLS_Catalogos_BAL().DescargarCatalogos(New CLS_BackgroundCallBack())
        Dim editor As New ButtonEdit()
        Field(editor, "CveTransporte", eCartaPorteSeccion.DatosFacturacion, eTipoTransporte.Autotransporte)
        editor.Text = "01"
        ' ExistsInCatalog returns the result and also sets the editor's ErrorText: empty when the
        ' key is found, a message quoting the key when it is not.
        Assert.True(CLS_Funciones.ExistsInCatalog(editor))
        Assert.Equal("", editor.ErrorText)
        editor.Text = "99"
        Assert.False(CLS_Funciones.ExistsInCatalog(editor))
        Assert.Equal("La clave ""99"" no existe en el catálogo.", editor.ErrorText)
    End Sub

    <Fact>
    Public Sub OpenSubset_KnownKeyOpensItsWindow_UnknownKeyIsRefused()
        TestDatabase.Reset()
        Dim opened As String = Nothing
        Using ui As New UiDriver()
            ' Records the title of the form that opens and closes that form, so OpenSubset can
            ' return.
            ui.OnForm(Of Form)(Sub(f)
                                   opened = f.Text
                                   f.Close()
                               End Sub)
            CLS_Funciones.OpenSubset("Subset_Operadores")
        End Using
        Assert.Contains("Operadores", opened)
        ' An unknown subset key throws instead of opening any window.
        Dim ex = Assert.Throws(Of Exception)(Sub() CLS_Funciones.OpenSubset("Subset_Nada"))
        Assert.Equal("No existe un Subconjunto con la clave ""Subset_Nada"".", ex.Message)
    End Sub
End Class
