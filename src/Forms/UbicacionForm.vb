' Edits a single carta porte location record in a dialog, with the embedded CtrL_Ubicacion1
' control doing the actual editing. The caller sets the four type and flag properties, and
' optionally UbicacionInfo, before showing the form; those properties read and write the control
' directly. Load resizes the window from the transport and location types. The first activation
' pushes UbicacionInfo into the control. Accept validates, copies the control's values back into
' UbicacionInfo and closes with DialogResult.OK, after which the caller reads UbicacionInfo.
Imports CartaPorteCore.General.CLS_Enumeradores
Imports CartaPorteCore.EntityObjects
Imports LORVAVEX.MINETRA.WinForms

Namespace Forms
Public Class UbicacionForm
#Region "Public Properties"
    ''' <summary>
    ''' The value lives in the control, so it must be set before Load for the sizing logic to see
    ''' it.
    ''' </summary>
    Public Property TipoUbicacion() As eTipoUbicacion
        Get
            Return CtrL_Ubicacion1.TipoUbicacion
        End Get
        Set(ByVal value As eTipoUbicacion)
            CtrL_Ubicacion1.TipoUbicacion = value
        End Set
    End Property

    Public Property UbicacionIntermedia() As Boolean
        Get
            Return CtrL_Ubicacion1.UbicacionIntermedia
        End Get
        Set(ByVal value As Boolean)
            CtrL_Ubicacion1.UbicacionIntermedia = value
        End Set
    End Property

    Public Property TipoTransporte() As eTipoTransporte
        Get
            Return CtrL_Ubicacion1.TipoTransporte
        End Get
        Set(ByVal value As eTipoTransporte)
            CtrL_Ubicacion1.TipoTransporte = value
        End Set
    End Property

    Public Property TransporteInternacional() As Boolean
        Get
            Return CtrL_Ubicacion1.TransporteInternacional
        End Get
        Set(ByVal value As Boolean)
            CtrL_Ubicacion1.TransporteInternacional = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing on entry means a new record. On accept it is replaced by the object the control
    ''' returns.
    ''' </summary>
    Public Property UbicacionInfo() As CLS_CartaPorteUbicacion_Info
#End Region

#Region "Form Events"
    Private Sub UbicacionForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            FormNameBarStaticItem.Caption = Me.Name

            '//Determinando el tamaño del Form
            Select Case TipoTransporte
                Case eTipoTransporte.SinPlantillaTransporte
                    Select Case TipoUbicacion
                        Case eTipoUbicacion.DatosUbicacion
                            Me.Size = New System.Drawing.Size(700, 430)
                        Case eTipoUbicacion.UbicacionDestino
                            Me.Size = New System.Drawing.Size(840, 430)
                    End Select
                Case eTipoTransporte.Aereo
                    Me.Size = New System.Drawing.Size(720, 480)
                Case eTipoTransporte.Ferroviario
                    Me.Size = New System.Drawing.Size(720, 460)
                Case eTipoTransporte.Maritimo
                    Select Case TipoUbicacion
                        Case eTipoUbicacion.DatosUbicacion
                            Me.Size = New System.Drawing.Size(720, 460)
                        Case eTipoUbicacion.UbicacionDestino
                            Me.Size = New System.Drawing.Size(840, 460)
                    End Select
            End Select

            ' Centering runs after resizing so that it uses the final size.
            Me.CenterToScreen()
        Catch ex As Exception
            MessageBox.Show(String.Format("xCPC230010_Load: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub UbicacionForm_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ' The flag limits loading to the first activation, so returning to the form does not
        ' overwrite the user's edits.
        If bStart Then
            bStart = False

            Try
                SetControlsValues()
            Catch ex As Exception
                MessageBox.Show(String.Format("xCPC230010_Activated: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End If
    End Sub

    Private Sub AceptarBarButtonItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AceptarBarButtonItem.ItemClick
        ' Blocks re-entrant clicks while one is being processed. Finally re-enables them even when
        ' validation or reading fails.
        If bEnableEvents Then
            bEnableEvents = False

            Try
                ' When validation fails the dialog stays open; setting DialogResult closes the
                ' modal form.
                If FormIsValid() Then
                    GetControlsValues()
                    DialogResult = DialogResult.OK
                End If
            Catch ex As Exception
                MessageBox.Show(String.Format("AceptarBarButtonItem_ItemClick: {0}", ex.Message), "Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub
#End Region

#Region "Form Methods"

    Private Sub SetControlsValues()
        Try
            If UbicacionInfo Is Nothing Then
                '//Create the Default Values
                '//*****************************************************************************************************************************
                UbicacionInfo = New CLS_CartaPorteUbicacion_Info With {.FechaHora = Now}
            End If

            Call CtrL_Ubicacion1.SetControlsValues(UbicacionInfo)
        Catch ex As Exception
            ' The method name is prefixed to the message, so the Activated handler shows text such
            ' as "xCPC230010_Activated: SetControlsValues: ...".
            Throw New Exception(String.Format("SetControlsValues: {0}", ex.Message))
        End Try
    End Sub

    Private Sub GetControlsValues()
        Try

            UbicacionInfo = CtrL_Ubicacion1.GetControlsValues
        Catch ex As Exception
            Throw New Exception(String.Format("GetControlsValues: {0}", ex.Message))
        End Try
    End Sub

    Private Function FormIsValid() As Boolean
        Try
            ' ControlIsValid reports invalid input by throwing, and its message is shown to the
            ' user. Any return value is ignored.
            CtrL_Ubicacion1.ControlIsValid()
            Return True

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False

        End Try
    End Function

#End Region
End Class
End Namespace
