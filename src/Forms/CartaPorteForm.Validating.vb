' Validating handlers for the address editors and the SCT permit editors check that a typed key
' exists in a catalog before focus can leave the field. Each handler skips blank text and editors
' whose Tag is not a CLS_Field_Info. It then builds a filter with single quotes doubled and sets
' e.Cancel from ExistsInCatalog. The address filters chain on sibling editors: Estado uses Pais;
' Municipio, Localidad and CodigoPostal use the current Estado text; Colonia uses CodigoPostal.
' Parent fields should therefore hold their values first. Address checks run only when Pais is
' MEX, while permit checks filter by the transport key derived from TipoTransporte.
Imports System.ComponentModel
Imports System.Text
Imports CartaPorte.Classes.CLS_Funciones
Imports CartaPorteCore.EntityObjects
Imports CartaPorteCore.BusinessLayer.Catalogos

Namespace Forms
Partial Public Class CartaPorteForm
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

#Region " Properties "

#End Region


#Region " Validating "

    Private Sub EstadoButtonEdit_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles EstadoButtonEdit.Validating
        Try

            Dim Editor As DevExpress.XtraEditors.ButtonEdit = CType(sender, DevExpress.XtraEditors.ButtonEdit)

            ' A blank editor is accepted without a lookup, so clearing the field always lets focus
            ' move on.
            If String.IsNullOrWhiteSpace(Editor.Text) Then Exit Sub

            Dim FieldInfo As CLS_Field_Info = TryCast(Editor.Tag, CLS_Field_Info)

            ' Editors whose Tag does not hold a CLS_Field_Info are not checked at all.
            If FieldInfo Is Nothing Then Exit Sub

            ' Only Mexican addresses are looked up. Because of Trim and the ignore-case
            ' comparison, " mex " also matches, and any other country skips validation.
            If Not PaisButtonEdit.Text.Trim.Equals("MEX", StringComparison.OrdinalIgnoreCase)
                Exit Sub
            End If

            Dim where As New StringBuilder
            ' Quotes are doubled so that O'Neil becomes O''Neil and stays inside the literal. For
            ' example, Pais "MEX" and Clave "JAL" give [Pais] = 'MEX' and [Clave] = 'JAL'.
            where.AppendFormat("[Pais] = '{0}' and [Clave] = '{1}'", PaisButtonEdit.Text.Trim.Replace("'", "''"), Editor.Text.Trim.Replace("'", "''"))
            ' A key missing from the catalog cancels validation, which keeps focus in the editor
            ' until a known key is entered or the text is cleared.
            e.Cancel = Not ExistsInCatalog(sender, where)

        Catch ex As Exception
            ' Errors are shown rather than rethrown, and e.Cancel keeps whatever value it had, so
            ' the editor is not held.
            MessageBox.Show(String.Format("EstadoButtonEdit_Validating: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub MunicipioButtonEdit_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles MunicipioButtonEdit.Validating
        Try

            Dim Editor As DevExpress.XtraEditors.ButtonEdit = CType(sender, DevExpress.XtraEditors.ButtonEdit)

            If String.IsNullOrWhiteSpace(Editor.Text) Then Exit Sub

            Dim FieldInfo As CLS_Field_Info = TryCast(Editor.Tag, CLS_Field_Info)

            If FieldInfo Is Nothing Then Exit Sub

            If Not PaisButtonEdit.Text.Trim.Equals("MEX", StringComparison.OrdinalIgnoreCase)
                Exit Sub
            End If

            Dim where As New StringBuilder
            ' The municipio is matched against the Estado editor's current text, so changing
            ' Estado later does not revalidate this field.
            where.AppendFormat("[Estado] = '{0}' and [Municipio] = '{1}'", EstadoButtonEdit.Text.Trim.Replace("'", "''"), Editor.Text.Trim.Replace("'", "''"))
            e.Cancel = Not ExistsInCatalog(sender, where)

        Catch ex As Exception
            MessageBox.Show(String.Format("MunicipioButtonEdit_Validating: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub LocalidadButtonEdit_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles LocalidadButtonEdit.Validating
        Try

            Dim Editor As DevExpress.XtraEditors.ButtonEdit = CType(sender, DevExpress.XtraEditors.ButtonEdit)

            If String.IsNullOrWhiteSpace(Editor.Text) Then Exit Sub

            Dim FieldInfo As CLS_Field_Info = TryCast(Editor.Tag, CLS_Field_Info)

            If FieldInfo Is Nothing Then Exit Sub

            If Not PaisButtonEdit.Text.Trim.Equals("MEX", StringComparison.OrdinalIgnoreCase)
                Exit Sub
            End If

            Dim where As New StringBuilder
            ' The localidad is paired with the current Estado text, like Municipio.
            where.AppendFormat("[Estado] = '{0}' and [Localidad] = '{1}'", EstadoButtonEdit.Text.Trim.Replace("'", "''"), Editor.Text.Trim.Replace("'", "''"))
            e.Cancel = Not ExistsInCatalog(sender, where)

        Catch ex As Exception
            MessageBox.Show(String.Format("LocalidadButtonEdit_Validating: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub CodigoPostalButtonEdit_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles CodigoPostalButtonEdit.Validating
        Try

            Dim Editor As DevExpress.XtraEditors.ButtonEdit = CType(sender, DevExpress.XtraEditors.ButtonEdit)

            If String.IsNullOrWhiteSpace(Editor.Text) Then Exit Sub

            Dim FieldInfo As CLS_Field_Info = TryCast(Editor.Tag, CLS_Field_Info)

            If FieldInfo Is Nothing Then Exit Sub

            If Not PaisButtonEdit.Text.Trim.Equals("MEX", StringComparison.OrdinalIgnoreCase)
                Exit Sub
            End If

            Dim where As New StringBuilder
            ' The postal code is paired with the current Estado text.
            where.AppendFormat("[Estado] = '{0}' and [CodigoPostal] = '{1}'", EstadoButtonEdit.Text.Trim.Replace("'", "''"), Editor.Text.Trim.Replace("'", "''"))
            e.Cancel = Not ExistsInCatalog(sender, where)

        Catch ex As Exception
            MessageBox.Show(String.Format("CodigoPostalButtonEdit_Validating: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub ColoniaButtonEdit_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles ColoniaButtonEdit.Validating
        Try

            Dim Editor As DevExpress.XtraEditors.ButtonEdit = CType(sender, DevExpress.XtraEditors.ButtonEdit)

            If String.IsNullOrWhiteSpace(Editor.Text) Then Exit Sub

            Dim FieldInfo As CLS_Field_Info = TryCast(Editor.Tag, CLS_Field_Info)

            If FieldInfo Is Nothing Then Exit Sub

            If Not PaisButtonEdit.Text.Trim.Equals("MEX", StringComparison.OrdinalIgnoreCase)
                Exit Sub
            End If

            Dim where As New StringBuilder
            ' The colonia depends on the postal code rather than the state, so CodigoPostal should
            ' be entered first.
            where.AppendFormat("[CodigoPostal] = '{0}' and [Colonia] = '{1}'", CodigoPostalButtonEdit.Text.Trim.Replace("'", "''"), Editor.Text.Trim.Replace("'", "''"))
            e.Cancel = Not ExistsInCatalog(sender, where)

        Catch ex As Exception
            MessageBox.Show(String.Format("ColoniaButtonEdit_Validating: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' This one handler serves all three permit editors, because they share the same catalog
    ''' filter.
    ''' </summary>
    Private Sub PermSCTButtonEdit_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles ATFPermSCTButtonEdit.Validating,
                                                                                                        TAPermisoSCTButtonEdit.Validating,
                                                                                                        TMPermisoSCTButtonEdit.Validating
        Try

            Dim Editor As DevExpress.XtraEditors.ButtonEdit = CType(sender, DevExpress.XtraEditors.ButtonEdit)

            ' Unlike the address handlers, there is no country check here.
            If String.IsNullOrWhiteSpace(Editor.Text) Then Exit Sub

            Dim FieldInfo As CLS_Field_Info = TryCast(Editor.Tag, CLS_Field_Info)

            If FieldInfo Is Nothing Then Exit Sub

            ' The transport key depends on the form's current TipoTransporte, so switching
            ' transport type changes which permits pass.
            Dim strClaveTransporte As String = CLS_CveTransporte_BAL.GetClaveTransporte(TipoTransporte)

            Dim where As New StringBuilder
            ' CLAVE must match exactly, while CLAVE_TRANSPORTE only needs to contain the key. For
            ' example, key "01" yields [CLAVE_TRANSPORTE] like '%01%', which matches "01,02".
            where.AppendFormat("[{0}] = '{1}' and [{2}] like '%{3}%'",
                               "CLAVE", Editor.Text.Trim.Replace("'", "''"),
                               "CLAVE_TRANSPORTE", strClaveTransporte)

            e.Cancel = Not ExistsInCatalog(sender, where)

        Catch ex As Exception
            ' Failures are reported in the same way as in the address handlers.
            MessageBox.Show(String.Format("PermSCTButtonEdit_Validating: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

#End Region



End Class
End Namespace
