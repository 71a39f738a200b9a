' Declares the controls and private state of a ribbon form for carta porte data, which takes its
' ribbon behaviour from eBookGeneralRibbonForm. The control fields are DevExpress layout items,
' grids, grid columns, editors and buttons. Every one of them is declared WithEvents, so methods
' can handle their events through Handles clauses. The private fields at the end hold
' business-layer, entity and DataSet references, plus two lists for field descriptions and
' controls. These private fields have no initializer, so each starts as Nothing until it is
' assigned.
Imports LORVAVEX.MINETRA.Satelites.Facturak
Imports CartaPorteCore.EntityObjects

Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CartaPorteForm
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each LayoutControlItem wraps one control and gives it a caption and a position in the layout
    ''' control. The TA prefix links an item to its editor by name only, so renaming an editor does
    ''' not rename its item.
    ''' </summary>
    Friend WithEvents TANombreTranLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TANumRegIdTribTranLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TACodigoTransportistaLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TAResidenciaFiscalTranLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TARFCEmbLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TANombreEmbLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TANumRegIdTribEmbLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TAResidenciaFiscalEmbLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Layout control groups nest items into one block. The empty space items around them only pad
    ''' the layout and carry no data.
    ''' </summary>
    Friend WithEvents LayoutControlGroup16 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem22 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem24 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup17 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem23 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem25 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' These add, edit and delete buttons raise Click. Because they are WithEvents, assigning a new
    ''' instance to a field detaches its Handles-based handlers from the old button and attaches
    ''' them to the new one.
    ''' </summary>
    Friend WithEvents TMContenedoresAgregarSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TMContenedoresEditarSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TMContenedoresBorrarSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem83 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem84 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem85 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem28 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem27 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem29 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem30 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem31 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' A GridControl holds the data source and its GridView presents the rows. Each column below
    ''' belongs to a view, and its FieldName must match a property or column of that source for
    ''' values to appear.
    ''' </summary>
    Friend WithEvents TFCarrosGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents TFCarrosGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TFDerechosDePasoGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents TFDerechosDePasoGridView As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' A ButtonEdit is a text editor with embedded buttons. Its ButtonClick event is separate from
    ''' text changes, so choosing a value through the button and typing a value follow different
    ''' event paths.
    ''' </summary>
    Friend WithEvents TFConcecionarioButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents TFNumPolizaSeguroTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TFNombreAseguradoraTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TFTipoDeServicioButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents TFTipoServicioLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TFNombreAseguradoraLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TFNumPolizaSeguroLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TFConcecionarioLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem90 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem91 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TFTipoCarroGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TFMatriculaCarroGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TFGuiaCarroGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TFToneladasNetasCarroGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TFTipoDerechoDePasoGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TFKilometrajePagadoGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TFDerPasoAgregarSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TFDerPasoEditarSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TFDerPasoBorrarSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TFCarrosAgregarSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TFCarrosEditarSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TFCarrosBorrarSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlGroup18 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem92 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem93 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem94 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup19 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem95 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem134 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem133 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Despite the TextEdit suffix, these four fields are SpinEdit controls, which are numeric
    ''' editors. Read their Value property rather than Text, which depends on the display format.
    ''' </summary>
    Friend WithEvents SubtotalTextEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents DescuentoTextEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents IVACalculadoTextEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents TotalAPagarTextEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents ResidenciaFiscalButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents EmptySpaceItem26 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ATFNumPolizaSeguroTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ATFNumPolizaSeguroLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A BarButtonItem is a ribbon or bar command, so it raises ItemClick rather than Click.
    ''' </summary>
    Friend WithEvents GuardarBorradorBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ATFButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents ATFLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem

#Region " Declaraciones "

    ''' <summary>
    ''' This field stays Nothing until it is assigned, so any member call through it before then
    ''' throws a NullReferenceException.
    ''' </summary>
    Private operacion_bal As CartaPorteCore.BusinessLayer.CLS_OperacionCartaPorte_BAL
    ''' <summary>
    ''' Entity objects for the current operation and its carta porte complement are held as
    ''' form-level state, so every handler sees the same instances.
    ''' </summary>
    Private operation_info As CLS_OperacionInfo
    Private cartaporte_info As CLS_ComplementoCartaPorte_Info
    ''' <summary>
    ''' A DataSet can hold several DataTables, addressed by name or by index.
    ''' </summary>
    Private ds_helps As DataSet
    Private TipoComprobanteinfo As CLS_TipoComprobanteInfo

    ''' <summary>
    ''' The field descriptions and the control list are two independent lists. Nothing in their
    ''' declarations keeps their counts or order in step.
    ''' </summary>
    Private CamposCartaPorte As List(Of CartaPorteCore.EntityObjects.CLS_Field_Info)
    Private FieldsControls As List(Of Control)

#End Region

End Class
End Namespace
