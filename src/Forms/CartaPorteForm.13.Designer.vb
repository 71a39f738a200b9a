Namespace Forms
Partial Class CartaPorteForm
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    Friend WithEvents CondPagoTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CorreoTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EmptySpaceItem42 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents CorreoLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup28 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents CondicionesDePagoLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MetodoPagoLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FormaPagoLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MonedaLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NumOrdenLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem41 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents NumRegIdTribTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UsoCFDILayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ResidenciaFiscalLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NumRegIdTribLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem43 As DevExpress.XtraLayout.EmptySpaceItem

    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup

    Friend WithEvents SubtotalLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DescuentoLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents IVACalculadoLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TotalAPagarLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup25 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem

    Friend WithEvents MercanciasGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents MercanciasGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlGroup29 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MercBienesTranspGridColumn As DevExpress.XtraGrid.Columns.GridColumn       'MercBienesTranspGridColumn
    Friend WithEvents MercClaveSTCCGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MercDescripcionGridColumn As DevExpress.XtraGrid.Columns.GridColumn 'MercDescripcionGridColumn
    Friend WithEvents MercCantidadGridColumn As DevExpress.XtraGrid.Columns.GridColumn     'MercCantidadGridColumn
    Friend WithEvents MercClaveUnidadGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MercUnidadGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MercDimensionesGridColumn As DevExpress.XtraGrid.Columns.GridColumn 'MercDimensionesGridColumn
    Friend WithEvents MercMaterialPeligrosoGridColumn As DevExpress.XtraGrid.Columns.GridColumn 'MercMaterialPeligrosoGridColumn
    Friend WithEvents MercCveMaterialPeligrosoGridColumn As DevExpress.XtraGrid.Columns.GridColumn 'MercCveMaterialPeligrosoGridColumn
    Friend WithEvents MercEmbalajeGridColumn As DevExpress.XtraGrid.Columns.GridColumn 'MercEmbalajeGridColumn
    Friend WithEvents MercDescripEmbalajeGridColumn As DevExpress.XtraGrid.Columns.GridColumn 'MercDescripEmbalajeGridColumn
    Friend WithEvents MercPesoEnKgGridColumn As DevExpress.XtraGrid.Columns.GridColumn 'MercPesoEnKgGridColumn
    Friend WithEvents MercValorMercanciaGridColumn As DevExpress.XtraGrid.Columns.GridColumn 'MercValorMercanciaGridColumn
    Friend WithEvents MercMonedaGridColumn As DevExpress.XtraGrid.Columns.GridColumn 'MercMonedaGridColumn
    Friend WithEvents MercFraccionArancelariaGridColumn As DevExpress.XtraGrid.Columns.GridColumn 'MercFraccionArancelariaGridColumn
    Friend WithEvents MercUUIDComercioExtGridColumn As DevExpress.XtraGrid.Columns.GridColumn 'MercUUIDComercioExtGridColumn
    Friend WithEvents MercUnidadPesoGridColumn As DevExpress.XtraGrid.Columns.GridColumn 'MercUnidadPesoGridColumn
    Friend WithEvents MercPesoBrutoGridColumn As DevExpress.XtraGrid.Columns.GridColumn 'MercPesoBrutoGridColumn
    Friend WithEvents MercPesoNetoGridColumn As DevExpress.XtraGrid.Columns.GridColumn 'MercPesoNetoGridColumn
    Friend WithEvents MercPesoTaraGridColumn As DevExpress.XtraGrid.Columns.GridColumn 'MercPesoTaraGridColumn
    Friend WithEvents MercNumPiezasGridColumn As DevExpress.XtraGrid.Columns.GridColumn 'MercNumPiezasGridColumn

    'Variables propias de la clase Ubicaciones
    Friend WithEvents UbicIDUbicacionGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents UbicRFCGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents UbicNombreGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents UbicNumRegIdTribGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents UbicResidenciaFiscalGridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents UbicNumEstacionGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents UbicNombreEstacionGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents UbicNavegacionTraficoGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents UbicFechaHoraGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents UbicTipoEstacionGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents UbicDistanciaRecorridaGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents UbicCalleGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents UbicNumeroExteriorGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents UbicNumeroInteriorGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents UbicColoniaGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents UbicLocalidadGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents UbicReferenciaGridColumn As DevExpress.XtraGrid.Columns.GridColumn

End Class
End Namespace
