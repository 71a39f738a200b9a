Namespace Forms
Partial Class CartaPorteForm
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    Friend WithEvents OperColoniaGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents OperCodigoPostalGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents OperCalleGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents OperNumExteriorGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents OperNumInteriorGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents OperReferenciaGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlItem127 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AutotransporteFederalCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TransporteMaritimoCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TransporteAereoCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TransporteFerroviarioCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TabbedControlGroup4 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup22 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AutoTransporteFederalCheckLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TransporteMaritimoCheckLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TransporteAereoCheckLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TransporteFerroviarioCheckLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UbicAgregarDestinoSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem131 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PaisButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents CodigoPostalButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents EstadoButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents MunicipioButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LocalidadButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents ColoniaButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents MetodoPagoButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents FormaPagoButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents UsoCFDIButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents MonedaButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents ConceptosGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents ConceptosGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ConcClaveProductoGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ConcClaveProdServGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ConcCantidadGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ConcClaveUnidadGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ConcMedidaGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ConcDescripcionGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ConcValorUnitarioGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ConcDescuentoGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ConcIVAPorcientoGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ConcIVAImporteGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ConcImporteGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem132 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ConcBorrarSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ConcEditarSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ConcAgregarSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem135 As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
