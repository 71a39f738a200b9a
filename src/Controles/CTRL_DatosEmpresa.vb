' A user control that shows and edits one company record (RFC, razón social, phone and a fiscal
' address) in text fields. loadData creates the business-layer object, fetches the record into
' CompaniaInfo and copies it into the fields. Save copies the fields back into that same entity
' and hands it to the business layer. FormIsValid checks the required fields beforehand. Save uses
' the Compania object that only loadData creates, so loadData must run first; otherwise the
' failure is caught and Save returns 0.
Imports LORVAVEX.MINETRA.CoreFoundation.eBook

Namespace Controles
Public Class CTRL_DatosEmpresa

    Dim Compania As LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.DefaultBooks.CLS_CompaniaBAL
    Dim CompaniaInfo As EntityObjects.DefaultBooks.CLS_CompaniaInfo

    ''' <summary>
    ''' Exposes the same entity instance that Save sends. Setting it does not refresh the fields
    ''' until loadInfoControls is called.
    ''' </summary>
    Public Property GetCompaniaInfo() As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_CompaniaInfo
        Get
            Return CompaniaInfo
        End Get
        Set(value As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.DefaultBooks.CLS_CompaniaInfo)
            CompaniaInfo = value
        End Set
    End Property

    Private Sub DatosEmpresa_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Errors are shown in a message box, not passed on. A failure inside loadInfoControls arrives
    ''' already prefixed, so the text reads "loadData: loadInfoControls: ...".
    ''' </summary>
    Public Sub loadData()
        Try

            Compania = New BusinessLayer.DefaultBooks.CLS_CompaniaBAL
            CompaniaInfo = Compania.GetCompaniaInfo()

            loadInfoControls()

        Catch ex As Exception
            MessageBox.Show("loadData: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns whatever the business layer's Save returns. GetInfoControls always leaves
    ''' CompaniaInfo set, so a 0 here in practice means an exception was caught and shown.
    ''' </summary>
    Public Function Save() As Integer

        Try
            GetInfoControls()

            If Not CompaniaInfo Is Nothing Then
                Return Compania.Save(CompaniaInfo)
            End If

        Catch ex As Exception
            MessageBox.Show("Save: " & ex.Message)
        End Try

        Return 0
    End Function

    Public Sub loadInfoControls()
        Try


            ' With no record loaded, the fields keep whatever text they already had.
            If Not CompaniaInfo Is Nothing Then
                TextEditRFC.Text = CompaniaInfo.Rfc
                TextEditRS.Text = CompaniaInfo.RazonSocial
                TextEditTelefono.Text = CompaniaInfo.Telefono

                ' Address fields are filled only when the record has an address; otherwise they
                ' keep their previous text.
                If Not CompaniaInfo.DomicilioFical Is Nothing Then

                    TextEditCalle.Text = CompaniaInfo.DomicilioFical.Calle
                    TextEditNE.Text = CompaniaInfo.DomicilioFical.noExterior
                    TextEditNI.Text = CompaniaInfo.DomicilioFical.noInterior
                    TextEditReferencia.Text = CompaniaInfo.DomicilioFical.Referencia
                    TextEditColonia.Text = CompaniaInfo.DomicilioFical.Colonia
                    TextEditLocalidad.Text = CompaniaInfo.DomicilioFical.Localidad
                    TextEditMunicipio.Text = CompaniaInfo.DomicilioFical.Municipio
                    TextEditEstado.Text = CompaniaInfo.DomicilioFical.Estado
                    TextEditPais.Text = CompaniaInfo.DomicilioFical.Pais
                    TextEditCP.Text = CompaniaInfo.DomicilioFical.CodigoPostal
                End If
            End If

        Catch ex As Exception
            ' Wraps the error with this method's name so the caller's message shows where it
            ' failed.
            Throw New Exception("loadInfoControls: " & ex.Message)
        End Try
    End Sub

    Public Sub GetInfoControls()

        Try

            ' Creating an empty entity and address lets the form build a record even when nothing
            ' was loaded, so the assignments below never hit Nothing.
            If CompaniaInfo Is Nothing Then
                CompaniaInfo = New EntityObjects.DefaultBooks.CLS_CompaniaInfo
            End If

            If CompaniaInfo.DomicilioFical Is Nothing Then
                CompaniaInfo.DomicilioFical = New LORVAVEX.MINETRA.CoreFoundation.CLS_DomicilioInfo
            End If

            ' Every field is copied as typed, including empty strings; no validation happens here.
            CompaniaInfo.Rfc = TextEditRFC.Text
            CompaniaInfo.RazonSocial = TextEditRS.Text
            CompaniaInfo.Telefono = TextEditTelefono.Text
            CompaniaInfo.DomicilioFical.Calle = TextEditCalle.Text
            CompaniaInfo.DomicilioFical.noExterior = TextEditNE.Text
            CompaniaInfo.DomicilioFical.noInterior = TextEditNI.Text
            CompaniaInfo.DomicilioFical.Referencia = TextEditReferencia.Text
            CompaniaInfo.DomicilioFical.Colonia = TextEditColonia.Text
            CompaniaInfo.DomicilioFical.Localidad = TextEditLocalidad.Text
            CompaniaInfo.DomicilioFical.Municipio = TextEditMunicipio.Text
            CompaniaInfo.DomicilioFical.Estado = TextEditEstado.Text
            CompaniaInfo.DomicilioFical.Pais = TextEditPais.Text
            CompaniaInfo.DomicilioFical.CodigoPostal = TextEditCP.Text

        Catch ex As Exception
            Throw New Exception("GetInfoControls: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Has no declared return type, so it returns Object. It either returns True or throws after
    ''' focusing the first empty required field. Checks run top to bottom, so only the first missing
    ''' field is reported. Phone, interior number, reference and locality are optional.
    ''' </summary>
    Public Function FormIsValid()

        Try
            If String.IsNullOrWhiteSpace(TextEditRFC.Text) Then
                TextEditRFC.Focus()
                Throw New Exception("Agregue el RFC de su empresa.")
            End If
            If String.IsNullOrWhiteSpace(TextEditRS.Text) Then
                TextEditRS.Focus()
                Throw New Exception("Agregue una razón social.")
            End If
            If String.IsNullOrWhiteSpace(TextEditCalle.Text) Then
                TextEditCalle.Focus()
                Throw New Exception("Agregue la calle.")
            End If
            If String.IsNullOrWhiteSpace(TextEditNE.Text) Then
                TextEditNE.Focus()
                Throw New Exception("Agregue el número exterior.")
            End If
            If String.IsNullOrWhiteSpace(TextEditColonia.Text) Then
                TextEditColonia.Focus()
                Throw New Exception("Agregue una colonia.")
            End If
            If String.IsNullOrWhiteSpace(TextEditMunicipio.Text) Then
                TextEditMunicipio.Focus()
                Throw New Exception("Agregue un municipio.")
            End If
            If String.IsNullOrWhiteSpace(TextEditEstado.Text) Then
                TextEditEstado.Focus()
                Throw New Exception("Agregue el estado.")
            End If
            If String.IsNullOrWhiteSpace(TextEditPais.Text) Then
                TextEditPais.Focus()
                Throw New Exception("Agregue el pais")
            End If
            If String.IsNullOrWhiteSpace(TextEditCP.Text) Then
                TextEditCP.Focus()
                Throw New Exception("Agregue el código postal.")
            End If

            Return True
        Catch ex As Exception
            ' Passes the validation message on unchanged to the caller, which is expected to
            ' display it.
            Throw ex
        End Try

    End Function


End Class
End Namespace
