' Declares the designer-side part of a ribbon form for editing a Carta Porte merchandise entry. It
' holds the layout items, edit and delete buttons, an accept ribbon button and grid columns for
' origin ID, destination ID, quantity and transport key. Callers pass context through the public
' properties: the merchandise record, a help DataSet, the transport type and direction, the
' voucher type and the list of locations.
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA
Imports CartaPorteCore.EntityObjects
Imports CartaPorteCore.General
Imports DevExpress.XtraGrid
Imports LORVAVEX.MINETRA.Satelites
Imports eFACTURAS = LORVAVEX.eFacturas.Utils
Imports DevExpress.XtraGrid.Columns
Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CartaPorteForm2
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    ''' <summary>
    ''' The constructor only calls InitializeComponent, so every public property stays at its
    ''' default until a caller assigns it after construction.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base Dispose runs even if disposing the component container
        ' throws.
        Try
            ' Managed components are released only on an explicit Dispose call (disposing True),
            ' and only if the container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ClaveUnidadLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ComercioExteriorLayoutControlGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BorrarSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EditarSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents IDOrigenGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents IDDestinoGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CantidadGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CveTransporteGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents AceptarBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem

    ''' <summary>
    ''' Created empty with the form, so code that reads it gets a list that may have no items, never
    ''' Nothing.
    ''' </summary>
    Dim FieldsControls As New System.Collections.Generic.List(Of Control)

    ''' <summary>
    ''' Has no initializer, so it is Nothing until assigned and must be checked before use.
    ''' </summary>
    Private CamposCartaPorte As System.Collections.Generic.List(Of CLS_Field_Info)

    Public Property MercanciaInfo As CLS_CartaPorteMercancia_Info

    Public Property ds_helps As DataSet
    Public Property TipoTransporte As CLS_Enumeradores.eTipoTransporte
    Public Property TransporteInternacional As Boolean
    Public Property EntradaSalida As CLS_Enumeradores.eEntradaSalidaMercancia
    Public Property TipoComprobante As LORVAVEX.MINETRA.Satelites.Facturak.TypeCFD
    ''' <summary>
    ''' The locations list has no default, so it stays Nothing unless the caller supplies one.
    ''' </summary>
    Public Property Ubicaciones As System.Collections.Generic.List(Of CLS_CartaPorteUbicacion_Info)

End Class
End Namespace
