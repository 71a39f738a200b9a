Namespace Forms
Partial Class CartaPorteForm
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    Friend WithEvents UbicBorrarSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UbicEditarSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UbicAgregarOrigenSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MercUnidadPesoButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents MercBorrarSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MercEditarSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MercAgregarSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ATFAnioModeloSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents ATFPlacaVMTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ATFConfigVehicularButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents ATFNombreAsegTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ATFNumPermSCTTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ATFPermSCTButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents ATFPermisoSCTLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ATFNumPermisoSCTLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ATFNombreAseguradoraLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ATFConfigVehicularLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ATFPlacaVMLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ATFAnioModeloVMLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ATFRemolquesGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents ATFRemolquesGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ATFRemolquesBorrarSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ATFRemolquesEditarSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ATFRemolquesAgregarSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem41 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem44 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem43 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem42 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ATFSubTipoRemolqueGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ATFPlacaGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents TMContenedoresGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents TMContenedoresGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem45 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TMCTipoContenedorGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TMMatriculaContenedorGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TMNumPrecintoGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TMNumPolizaSeguroTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TMNombreAseguradoraTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TMNumPermisoSCTTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TMPermisoSCTButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents TMPermisoSCTLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TMNumPermisoSCTLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TMNombreAseguradoraLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TMNumPolizaSeguroLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TMCaladoSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents TMMangaSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents TMEsloraSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents TMNumCertificadoITCTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TMTipoCargaButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents TMUnidadesDeArqueoBrutoSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents TMNacionalidadEmbarcacionButtonEdit As DevExpress.XtraEditors.ButtonEdit
End Class
End Namespace
