Namespace Forms
Partial Class CartaPorteForm
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()

		Me.ConcClaveProdServGridColumn.Width = 109
		'
		'ConcCantidadGridColumn
		'
		Me.ConcCantidadGridColumn.Caption = "Cantidad"
		Me.ConcCantidadGridColumn.FieldName = "Cantidad"
		Me.ConcCantidadGridColumn.Name = "ConcCantidadGridColumn"
		Me.ConcCantidadGridColumn.Visible = True
		Me.ConcCantidadGridColumn.VisibleIndex = 5
		Me.ConcCantidadGridColumn.Width = 80
		'
		'ConcClaveUnidadGridColumn
		'
		Me.ConcClaveUnidadGridColumn.Caption = "Clave Unidad"
		Me.ConcClaveUnidadGridColumn.FieldName = "ClaveUnidad"
		Me.ConcClaveUnidadGridColumn.Name = "ConcClaveUnidadGridColumn"
		Me.ConcClaveUnidadGridColumn.Visible = True
		Me.ConcClaveUnidadGridColumn.VisibleIndex = 3
		Me.ConcClaveUnidadGridColumn.Width = 87
		'
		'ConcMedidaGridColumn
		'
		Me.ConcMedidaGridColumn.Caption = "Medida"
		Me.ConcMedidaGridColumn.FieldName = "Unidades"
		Me.ConcMedidaGridColumn.Name = "ConcMedidaGridColumn"
		Me.ConcMedidaGridColumn.Visible = True
		Me.ConcMedidaGridColumn.VisibleIndex = 4
		Me.ConcMedidaGridColumn.Width = 100
		'
		'ConcDescripcionGridColumn
		'
		Me.ConcDescripcionGridColumn.Caption = "Descripción"
		Me.ConcDescripcionGridColumn.FieldName = "Descripcion"
		Me.ConcDescripcionGridColumn.Name = "ConcDescripcionGridColumn"
		Me.ConcDescripcionGridColumn.Visible = True
		Me.ConcDescripcionGridColumn.VisibleIndex = 2
		Me.ConcDescripcionGridColumn.Width = 334
		'
		'ConcValorUnitarioGridColumn
		'
		Me.ConcValorUnitarioGridColumn.Caption = "Valor unitario"
		Me.ConcValorUnitarioGridColumn.DisplayFormat.FormatString = "c"
		Me.ConcValorUnitarioGridColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
		Me.ConcValorUnitarioGridColumn.FieldName = "ValorUnitario"
		Me.ConcValorUnitarioGridColumn.Name = "ConcValorUnitarioGridColumn"
		Me.ConcValorUnitarioGridColumn.Visible = True
		Me.ConcValorUnitarioGridColumn.VisibleIndex = 6
		Me.ConcValorUnitarioGridColumn.Width = 93
		'
		'ConcDescuentoGridColumn
		'
		Me.ConcDescuentoGridColumn.Caption = "Descuento"
		Me.ConcDescuentoGridColumn.DisplayFormat.FormatString = "c"
		Me.ConcDescuentoGridColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
		Me.ConcDescuentoGridColumn.FieldName = "DescuentoImporte"
		Me.ConcDescuentoGridColumn.Name = "ConcDescuentoGridColumn"
		Me.ConcDescuentoGridColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "DescuentoImporte", "{0:c}")})
		Me.ConcDescuentoGridColumn.Visible = True
		Me.ConcDescuentoGridColumn.VisibleIndex = 7
		Me.ConcDescuentoGridColumn.Width = 88
		'
		'ConcIVAPorcientoGridColumn
		'
		Me.ConcIVAPorcientoGridColumn.Caption = "IVA Porciento"
		Me.ConcIVAPorcientoGridColumn.DisplayFormat.FormatString = "{0}%"
		Me.ConcIVAPorcientoGridColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
		Me.ConcIVAPorcientoGridColumn.FieldName = "IvaPorciento"
		Me.ConcIVAPorcientoGridColumn.Name = "ConcIVAPorcientoGridColumn"
		Me.ConcIVAPorcientoGridColumn.Visible = True
		Me.ConcIVAPorcientoGridColumn.VisibleIndex = 8
		Me.ConcIVAPorcientoGridColumn.Width = 86
		'
		'ConcIVAImporteGridColumn
		'
		Me.ConcIVAImporteGridColumn.Caption = "IVA Importe"
		Me.ConcIVAImporteGridColumn.DisplayFormat.FormatString = "c"
		Me.ConcIVAImporteGridColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
		Me.ConcIVAImporteGridColumn.FieldName = "IvaImporte"
		Me.ConcIVAImporteGridColumn.Name = "ConcIVAImporteGridColumn"
		Me.ConcIVAImporteGridColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "IvaImporte", "{0:c}")})
		Me.ConcIVAImporteGridColumn.Visible = True
		Me.ConcIVAImporteGridColumn.VisibleIndex = 9
		Me.ConcIVAImporteGridColumn.Width = 94
		'
		'ConcImporteGridColumn
		'
		Me.ConcImporteGridColumn.Caption = "Importe"
		Me.ConcImporteGridColumn.DisplayFormat.FormatString = "c"
		Me.ConcImporteGridColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
		Me.ConcImporteGridColumn.FieldName = "Importe"
		Me.ConcImporteGridColumn.Name = "ConcImporteGridColumn"
		Me.ConcImporteGridColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Importe", "{0:c}")})
		Me.ConcImporteGridColumn.Visible = True
		Me.ConcImporteGridColumn.VisibleIndex = 10
		Me.ConcImporteGridColumn.Width = 99
		'
		'NotificadosGridControl
		'
		Me.NotificadosGridControl.Location = New System.Drawing.Point(20, 300)
		Me.NotificadosGridControl.MainView = Me.NotificadosGridView
		Me.NotificadosGridControl.MenuManager = Me.RibbonControl
		Me.NotificadosGridControl.MinimumSize = New System.Drawing.Size(0, 200)
		Me.NotificadosGridControl.Name = "NotificadosGridControl"
		Me.NotificadosGridControl.Size = New System.Drawing.Size(1193, 449)
		Me.NotificadosGridControl.TabIndex = 116
		Me.NotificadosGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.NotificadosGridView})
		'
		'NotificadosGridView
		'
		Me.NotificadosGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.NotifRFCGridColumn, Me.NotifNombreGridColumn, Me.NotifNumRegIdTribGridColumn, Me.NotifResidenciaFiscalGridColumn, Me.NotifPaisGridColumn, Me.NotifEstadoGridColumn, Me.NotifMunicipioGridColumn, Me.NotifLocalidadGridColumn, Me.NotifColoniaGridColumn, Me.NotifCodigoPostalGridColumn, Me.NotifCalleGridColumn, Me.NotifNumExteriorGridColumn, Me.NotifNumInteriorGridColumn, Me.NotifReferenciaGridColumn})
		Me.NotificadosGridView.GridControl = Me.NotificadosGridControl
		Me.NotificadosGridView.Name = "NotificadosGridView"
		Me.NotificadosGridView.OptionsBehavior.Editable = False
		Me.NotificadosGridView.OptionsBehavior.ReadOnly = True
		Me.NotificadosGridView.OptionsView.ColumnAutoWidth = False
		Me.NotificadosGridView.OptionsView.ShowGroupPanel = False
		'
		'NotifRFCGridColumn
		'
		Me.NotifRFCGridColumn.Caption = "RFC"
		Me.NotifRFCGridColumn.FieldName = "RFC"
		Me.NotifRFCGridColumn.Name = "NotifRFCGridColumn"
		Me.NotifRFCGridColumn.Visible = True
		Me.NotifRFCGridColumn.VisibleIndex = 0
		Me.NotifRFCGridColumn.Width = 112
		'
		'NotifNombreGridColumn
		'
		Me.NotifNombreGridColumn.Caption = "Nombre"
		Me.NotifNombreGridColumn.FieldName = "Nombre"
		Me.NotifNombreGridColumn.Name = "NotifNombreGridColumn"
		Me.NotifNombreGridColumn.Visible = True
		Me.NotifNombreGridColumn.VisibleIndex = 1
		Me.NotifNombreGridColumn.Width = 133
		'
		'NotifNumRegIdTribGridColumn
		'
		Me.NotifNumRegIdTribGridColumn.Caption = "Núm. Reg. Id Trib."
		Me.NotifNumRegIdTribGridColumn.FieldName = "NumRegIdTrib"
		Me.NotifNumRegIdTribGridColumn.Name = "NotifNumRegIdTribGridColumn"
		Me.NotifNumRegIdTribGridColumn.Visible = True
		Me.NotifNumRegIdTribGridColumn.VisibleIndex = 2
		Me.NotifNumRegIdTribGridColumn.Width = 104
		'
		'NotifResidenciaFiscalGridColumn
		'
		Me.NotifResidenciaFiscalGridColumn.Caption = "Residencia Fiscal"
		Me.NotifResidenciaFiscalGridColumn.FieldName = "ResidenciaFiscal"
		Me.NotifResidenciaFiscalGridColumn.Name = "NotifResidenciaFiscalGridColumn"
		Me.NotifResidenciaFiscalGridColumn.Visible = True
		Me.NotifResidenciaFiscalGridColumn.VisibleIndex = 3
		Me.NotifResidenciaFiscalGridColumn.Width = 93
		'
		'NotifPaisGridColumn
		'
		Me.NotifPaisGridColumn.Caption = "País"
		Me.NotifPaisGridColumn.FieldName = "Pais"
		Me.NotifPaisGridColumn.Name = "NotifPaisGridColumn"
		Me.NotifPaisGridColumn.Visible = True
		Me.NotifPaisGridColumn.VisibleIndex = 4
		Me.NotifPaisGridColumn.Width = 96
		'
		'NotifEstadoGridColumn
		'
		Me.NotifEstadoGridColumn.Caption = "Estado"
		Me.NotifEstadoGridColumn.FieldName = "Estado"
		Me.NotifEstadoGridColumn.Name = "NotifEstadoGridColumn"
		Me.NotifEstadoGridColumn.Visible = True
		Me.NotifEstadoGridColumn.VisibleIndex = 5
		Me.NotifEstadoGridColumn.Width = 94
		'
		'NotifMunicipioGridColumn
		'
		Me.NotifMunicipioGridColumn.Caption = "Municipio"
		Me.NotifMunicipioGridColumn.FieldName = "Municipio"
		Me.NotifMunicipioGridColumn.Name = "NotifMunicipioGridColumn"
		Me.NotifMunicipioGridColumn.Visible = True
		Me.NotifMunicipioGridColumn.VisibleIndex = 6
		Me.NotifMunicipioGridColumn.Width = 101
		'
		'NotifLocalidadGridColumn
		'
		Me.NotifLocalidadGridColumn.Caption = "Localidad"
		Me.NotifLocalidadGridColumn.FieldName = "Localidad"
		Me.NotifLocalidadGridColumn.Name = "NotifLocalidadGridColumn"
		Me.NotifLocalidadGridColumn.Visible = True
		Me.NotifLocalidadGridColumn.VisibleIndex = 7
		Me.NotifLocalidadGridColumn.Width = 106
		'
		'NotifColoniaGridColumn
		'
		Me.NotifColoniaGridColumn.Caption = "Colonia"
		Me.NotifColoniaGridColumn.FieldName = "Colonia"
		Me.NotifColoniaGridColumn.Name = "NotifColoniaGridColumn"
		Me.NotifColoniaGridColumn.Visible = True
		Me.NotifColoniaGridColumn.VisibleIndex = 8
		Me.NotifColoniaGridColumn.Width = 103
		'
		'NotifCodigoPostalGridColumn
		'
		Me.NotifCodigoPostalGridColumn.Caption = "Código Postal"
		Me.NotifCodigoPostalGridColumn.FieldName = "CodigoPostal"
		Me.NotifCodigoPostalGridColumn.Name = "NotifCodigoPostalGridColumn"
		Me.NotifCodigoPostalGridColumn.Visible = True
		Me.NotifCodigoPostalGridColumn.VisibleIndex = 9
		Me.NotifCodigoPostalGridColumn.Width = 96
		'
		'NotifCalleGridColumn
		'
		Me.NotifCalleGridColumn.Caption = "Calle"
		Me.NotifCalleGridColumn.FieldName = "Calle"
		Me.NotifCalleGridColumn.Name = "NotifCalleGridColumn"
		Me.NotifCalleGridColumn.Visible = True
		Me.NotifCalleGridColumn.VisibleIndex = 10
		Me.NotifCalleGridColumn.Width = 153
		'
		'NotifNumExteriorGridColumn
		'
		Me.NotifNumExteriorGridColumn.Caption = "No. Exterior"
		Me.NotifNumExteriorGridColumn.FieldName = "NumeroExterior"
		Me.NotifNumExteriorGridColumn.Name = "NotifNumExteriorGridColumn"
		Me.NotifNumExteriorGridColumn.Visible = True
		Me.NotifNumExteriorGridColumn.VisibleIndex = 11
		'
		'NotifNumInteriorGridColumn
		'
		Me.NotifNumInteriorGridColumn.Caption = "No. Interior"
		Me.NotifNumInteriorGridColumn.FieldName = "NumeroInterior"
		Me.NotifNumInteriorGridColumn.Name = "NotifNumInteriorGridColumn"
		Me.NotifNumInteriorGridColumn.Visible = True
		Me.NotifNumInteriorGridColumn.VisibleIndex = 12
		'
		'NotifReferenciaGridColumn
		'
		Me.NotifReferenciaGridColumn.Caption = "Referencia"
		Me.NotifReferenciaGridColumn.FieldName = "Referencia"
		Me.NotifReferenciaGridColumn.Name = "NotifReferenciaGridColumn"
		Me.NotifReferenciaGridColumn.Visible = True
		Me.NotifReferenciaGridColumn.VisibleIndex = 13
		Me.NotifReferenciaGridColumn.Width = 220
		'
		'ArrendatariosGridControl
		'
		Me.ArrendatariosGridControl.Location = New System.Drawing.Point(20, 300)
		Me.ArrendatariosGridControl.MainView = Me.ArrendatariosGridView
		Me.ArrendatariosGridControl.MenuManager = Me.RibbonControl
		Me.ArrendatariosGridControl.MinimumSize = New System.Drawing.Size(0, 200)
		Me.ArrendatariosGridControl.Name = "ArrendatariosGridControl"
		Me.ArrendatariosGridControl.Size = New System.Drawing.Size(1193, 449)
		Me.ArrendatariosGridControl.TabIndex = 115
		Me.ArrendatariosGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ArrendatariosGridView})
		'
		'ArrendatariosGridView
		'
		Me.ArrendatariosGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ArrenRFCGridColumn, Me.ArrenNombreGridColumn, Me.ArrenNumRegIdTribGridColumn, Me.ArrenResidenciaFiscalGridColumn, Me.ArrenPaisGridColumn, Me.ArrenEstadoGridColumn, Me.ArrenMunicipioGridColumn, Me.ArrenLocalidadGridColumn, Me.ArrenColoniaGridColumn, Me.ArrenCodigoPostalGridColumn, Me.ArrenCalleGridColumn, Me.ArrenNumExteriorGridColumn, Me.ArrenNumInteriorGridColumn, Me.ArrenReferenciaGridColumn})
		Me.ArrendatariosGridView.GridControl = Me.ArrendatariosGridControl
		Me.ArrendatariosGridView.Name = "ArrendatariosGridView"
		Me.ArrendatariosGridView.OptionsBehavior.Editable = False
		Me.ArrendatariosGridView.OptionsBehavior.ReadOnly = True
		Me.ArrendatariosGridView.OptionsView.ColumnAutoWidth = False
		Me.ArrendatariosGridView.OptionsView.ShowGroupPanel = False
		'
		'ArrenRFCGridColumn
		'
		Me.ArrenRFCGridColumn.Caption = "RFC"
		Me.ArrenRFCGridColumn.FieldName = "RFC"
		Me.ArrenRFCGridColumn.Name = "ArrenRFCGridColumn"
		Me.ArrenRFCGridColumn.Visible = True
		Me.ArrenRFCGridColumn.VisibleIndex = 0
		Me.ArrenRFCGridColumn.Width = 112
		'
		'ArrenNombreGridColumn
		'
		Me.ArrenNombreGridColumn.Caption = "Nombre"
		Me.ArrenNombreGridColumn.FieldName = "Nombre"
		Me.ArrenNombreGridColumn.Name = "ArrenNombreGridColumn"
		Me.ArrenNombreGridColumn.Visible = True
		Me.ArrenNombreGridColumn.VisibleIndex = 1
		Me.ArrenNombreGridColumn.Width = 133
		'
		'ArrenNumRegIdTribGridColumn
		'
		Me.ArrenNumRegIdTribGridColumn.Caption = "Núm. Reg. Id Trib."
		Me.ArrenNumRegIdTribGridColumn.FieldName = "NumRegIdTrib"
		Me.ArrenNumRegIdTribGridColumn.Name = "ArrenNumRegIdTribGridColumn"
		Me.ArrenNumRegIdTribGridColumn.Visible = True
		Me.ArrenNumRegIdTribGridColumn.VisibleIndex = 2
		Me.ArrenNumRegIdTribGridColumn.Width = 104
		'
		'ArrenResidenciaFiscalGridColumn
		'
		Me.ArrenResidenciaFiscalGridColumn.Caption = "Residencia Fiscal"
		Me.ArrenResidenciaFiscalGridColumn.FieldName = "ResidenciaFiscal"
		Me.ArrenResidenciaFiscalGridColumn.Name = "ArrenResidenciaFiscalGridColumn"
		Me.ArrenResidenciaFiscalGridColumn.Visible = True
		Me.ArrenResidenciaFiscalGridColumn.VisibleIndex = 3
		Me.ArrenResidenciaFiscalGridColumn.Width = 93
		'
		'ArrenPaisGridColumn
		'
		Me.ArrenPaisGridColumn.Caption = "País"
		Me.ArrenPaisGridColumn.FieldName = "Pais"
		Me.ArrenPaisGridColumn.Name = "ArrenPaisGridColumn"
		Me.ArrenPaisGridColumn.Visible = True
		Me.ArrenPaisGridColumn.VisibleIndex = 4
		Me.ArrenPaisGridColumn.Width = 96
		'
		'ArrenEstadoGridColumn
		'
		Me.ArrenEstadoGridColumn.Caption = "Estado"
		Me.ArrenEstadoGridColumn.FieldName = "Estado"
		Me.ArrenEstadoGridColumn.Name = "ArrenEstadoGridColumn"
		Me.ArrenEstadoGridColumn.Visible = True
		Me.ArrenEstadoGridColumn.VisibleIndex = 5
		Me.ArrenEstadoGridColumn.Width = 94
		'
		'ArrenMunicipioGridColumn
		'
		Me.ArrenMunicipioGridColumn.Caption = "Municipio"
		Me.ArrenMunicipioGridColumn.FieldName = "Municipio"
		Me.ArrenMunicipioGridColumn.Name = "ArrenMunicipioGridColumn"
		Me.ArrenMunicipioGridColumn.Visible = True
		Me.ArrenMunicipioGridColumn.VisibleIndex = 6
		Me.ArrenMunicipioGridColumn.Width = 101
		'
		'ArrenLocalidadGridColumn
		'
		Me.ArrenLocalidadGridColumn.Caption = "Localidad"
		Me.ArrenLocalidadGridColumn.FieldName = "Localidad"
		Me.ArrenLocalidadGridColumn.Name = "ArrenLocalidadGridColumn"
		Me.ArrenLocalidadGridColumn.Visible = True
		Me.ArrenLocalidadGridColumn.VisibleIndex = 7
		Me.ArrenLocalidadGridColumn.Width = 106
		'
		'ArrenColoniaGridColumn
		'
		Me.ArrenColoniaGridColumn.Caption = "Colonia"
		Me.ArrenColoniaGridColumn.FieldName = "Colonia"
		Me.ArrenColoniaGridColumn.Name = "ArrenColoniaGridColumn"
		Me.ArrenColoniaGridColumn.Visible = True
		Me.ArrenColoniaGridColumn.VisibleIndex = 8
		Me.ArrenColoniaGridColumn.Width = 103
		'
		'ArrenCodigoPostalGridColumn
		'
		Me.ArrenCodigoPostalGridColumn.Caption = "Código Postal"
		Me.ArrenCodigoPostalGridColumn.FieldName = "CodigoPostal"
		Me.ArrenCodigoPostalGridColumn.Name = "ArrenCodigoPostalGridColumn"
		Me.ArrenCodigoPostalGridColumn.Visible = True
		Me.ArrenCodigoPostalGridColumn.VisibleIndex = 9
		Me.ArrenCodigoPostalGridColumn.Width = 96
		'
		'ArrenCalleGridColumn
		'
		Me.ArrenCalleGridColumn.Caption = "Calle"
		Me.ArrenCalleGridColumn.FieldName = "Calle"
		Me.ArrenCalleGridColumn.Name = "ArrenCalleGridColumn"
		Me.ArrenCalleGridColumn.Visible = True
		Me.ArrenCalleGridColumn.VisibleIndex = 10
		Me.ArrenCalleGridColumn.Width = 153
		'
		'ArrenNumExteriorGridColumn
		'
		Me.ArrenNumExteriorGridColumn.Caption = "No. Exterior"
		Me.ArrenNumExteriorGridColumn.FieldName = "NumeroExterior"
		Me.ArrenNumExteriorGridColumn.Name = "ArrenNumExteriorGridColumn"
		Me.ArrenNumExteriorGridColumn.Visible = True
		Me.ArrenNumExteriorGridColumn.VisibleIndex = 11
		'
		'ArrenNumInteriorGridColumn
		'
		Me.ArrenNumInteriorGridColumn.Caption = "No. Interior"
		Me.ArrenNumInteriorGridColumn.FieldName = "NumeroInterior"
		Me.ArrenNumInteriorGridColumn.Name = "ArrenNumInteriorGridColumn"
		Me.ArrenNumInteriorGridColumn.Visible = True
		Me.ArrenNumInteriorGridColumn.VisibleIndex = 12
		'
		'ArrenReferenciaGridColumn
		'
		Me.ArrenReferenciaGridColumn.Caption = "Referencia"
		Me.ArrenReferenciaGridColumn.FieldName = "Referencia"
		Me.ArrenReferenciaGridColumn.Name = "ArrenReferenciaGridColumn"
		Me.ArrenReferenciaGridColumn.Visible = True
		Me.ArrenReferenciaGridColumn.VisibleIndex = 13
		Me.ArrenReferenciaGridColumn.Width = 220
		'
		'PropietariosGridControl
		'
		Me.PropietariosGridControl.Location = New System.Drawing.Point(20, 300)
		Me.PropietariosGridControl.MainView = Me.PropietariosGridView
		Me.PropietariosGridControl.MenuManager = Me.RibbonControl
		Me.PropietariosGridControl.MinimumSize = New System.Drawing.Size(0, 200)
		Me.PropietariosGridControl.Name = "PropietariosGridControl"
		Me.PropietariosGridControl.Size = New System.Drawing.Size(1193, 449)
		Me.PropietariosGridControl.TabIndex = 114
		Me.PropietariosGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.PropietariosGridView})
		'
		'PropietariosGridView
		'
		Me.PropietariosGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.PropRFCGridColumn, Me.PropNombreGridColumn, Me.PropNumRegIdTribGridColumn, Me.PropResidenciaFiscalGridColumn, Me.PropPaisGridColumn, Me.PropEstadoGridColumn, Me.PropMunicipioGridColumn, Me.PropLocalidadGridColumn, Me.PropColoniaGridColumn, Me.PropCodigoPostalGridColumn, Me.PropCalleGridColumn, Me.PropNumExteriorGridColumn, Me.PropNumInteriorGridColumn, Me.PropReferenciaGridColumn})
		Me.PropietariosGridView.GridControl = Me.PropietariosGridControl
		Me.PropietariosGridView.Name = "PropietariosGridView"
		Me.PropietariosGridView.OptionsBehavior.Editable = False
		Me.PropietariosGridView.OptionsBehavior.ReadOnly = True
		Me.PropietariosGridView.OptionsView.ColumnAutoWidth = False
		Me.PropietariosGridView.OptionsView.ShowGroupPanel = False
		'
		'PropRFCGridColumn
		'
		Me.PropRFCGridColumn.Caption = "RFC"
		Me.PropRFCGridColumn.FieldName = "RFC"
		Me.PropRFCGridColumn.Name = "PropRFCGridColumn"
		Me.PropRFCGridColumn.Visible = True
		Me.PropRFCGridColumn.VisibleIndex = 0
		Me.PropRFCGridColumn.Width = 112
		'
		'PropNombreGridColumn
		'
		Me.PropNombreGridColumn.Caption = "Nombre"
		Me.PropNombreGridColumn.FieldName = "Nombre"
		Me.PropNombreGridColumn.Name = "PropNombreGridColumn"
		Me.PropNombreGridColumn.Visible = True
		Me.PropNombreGridColumn.VisibleIndex = 1
		Me.PropNombreGridColumn.Width = 133
		'
		'PropNumRegIdTribGridColumn
		'
		Me.PropNumRegIdTribGridColumn.Caption = "Núm. Reg. Id Trib."
		Me.PropNumRegIdTribGridColumn.FieldName = "NumRegIdTrib"
		Me.PropNumRegIdTribGridColumn.Name = "PropNumRegIdTribGridColumn"
		Me.PropNumRegIdTribGridColumn.Visible = True
		Me.PropNumRegIdTribGridColumn.VisibleIndex = 2
		Me.PropNumRegIdTribGridColumn.Width = 104
		'
		'PropResidenciaFiscalGridColumn
		'
		Me.PropResidenciaFiscalGridColumn.Caption = "Residencia Fiscal"
		Me.PropResidenciaFiscalGridColumn.FieldName = "ResidenciaFiscal"
		Me.PropResidenciaFiscalGridColumn.Name = "PropResidenciaFiscalGridColumn"
		Me.PropResidenciaFiscalGridColumn.Visible = True
		Me.PropResidenciaFiscalGridColumn.VisibleIndex = 3
		Me.PropResidenciaFiscalGridColumn.Width = 93
		'
		'PropPaisGridColumn
		'
		Me.PropPaisGridColumn.Caption = "País"
		Me.PropPaisGridColumn.FieldName = "Pais"
		Me.PropPaisGridColumn.Name = "PropPaisGridColumn"
		Me.PropPaisGridColumn.Visible = True
		Me.PropPaisGridColumn.VisibleIndex = 4
		Me.PropPaisGridColumn.Width = 96
		'
		'PropEstadoGridColumn
		'
		Me.PropEstadoGridColumn.Caption = "Estado"
		Me.PropEstadoGridColumn.FieldName = "Estado"
		Me.PropEstadoGridColumn.Name = "PropEstadoGridColumn"
		Me.PropEstadoGridColumn.Visible = True
		Me.PropEstadoGridColumn.VisibleIndex = 5
		Me.PropEstadoGridColumn.Width = 94
		'
		'PropMunicipioGridColumn
		'
		Me.PropMunicipioGridColumn.Caption = "Municipio"
		Me.PropMunicipioGridColumn.FieldName = "Municipio"
		Me.PropMunicipioGridColumn.Name = "PropMunicipioGridColumn"
		Me.PropMunicipioGridColumn.Visible = True
		Me.PropMunicipioGridColumn.VisibleIndex = 6
		Me.PropMunicipioGridColumn.Width = 101
		'
		'PropLocalidadGridColumn
		'
		Me.PropLocalidadGridColumn.Caption = "Localidad"
		Me.PropLocalidadGridColumn.FieldName = "Localidad"
		Me.PropLocalidadGridColumn.Name = "PropLocalidadGridColumn"
		Me.PropLocalidadGridColumn.Visible = True
		Me.PropLocalidadGridColumn.VisibleIndex = 7
		Me.PropLocalidadGridColumn.Width = 106
		'
		'PropColoniaGridColumn
		'
		Me.PropColoniaGridColumn.Caption = "Colonia"
		Me.PropColoniaGridColumn.FieldName = "Colonia"
		Me.PropColoniaGridColumn.Name = "PropColoniaGridColumn"
		Me.PropColoniaGridColumn.Visible = True
		Me.PropColoniaGridColumn.VisibleIndex = 8
		Me.PropColoniaGridColumn.Width = 103
		'
		'PropCodigoPostalGridColumn
		'
		Me.PropCodigoPostalGridColumn.Caption = "Código Postal"
		Me.PropCodigoPostalGridColumn.FieldName = "CodigoPostal"
		Me.PropCodigoPostalGridColumn.Name = "PropCodigoPostalGridColumn"
		Me.PropCodigoPostalGridColumn.Visible = True
		Me.PropCodigoPostalGridColumn.VisibleIndex = 9
		Me.PropCodigoPostalGridColumn.Width = 96
		'
		'PropCalleGridColumn
		'
		Me.PropCalleGridColumn.Caption = "Calle"
		Me.PropCalleGridColumn.FieldName = "Calle"
		Me.PropCalleGridColumn.Name = "PropCalleGridColumn"
		Me.PropCalleGridColumn.Visible = True
		Me.PropCalleGridColumn.VisibleIndex = 10
		Me.PropCalleGridColumn.Width = 153
		'
		'PropNumExteriorGridColumn
		'
		Me.PropNumExteriorGridColumn.Caption = "No. Exterior"
		Me.PropNumExteriorGridColumn.FieldName = "NumeroExterior"
		Me.PropNumExteriorGridColumn.Name = "PropNumExteriorGridColumn"
		Me.PropNumExteriorGridColumn.Visible = True
		Me.PropNumExteriorGridColumn.VisibleIndex = 11
		'
		'PropNumInteriorGridColumn
		'
		Me.PropNumInteriorGridColumn.Caption = "No. Interior"
		Me.PropNumInteriorGridColumn.FieldName = "NumeroInterior"
		Me.PropNumInteriorGridColumn.Name = "PropNumInteriorGridColumn"
		Me.PropNumInteriorGridColumn.Visible = True
		Me.PropNumInteriorGridColumn.VisibleIndex = 12
		'
		'PropReferenciaGridColumn
		'
		Me.PropReferenciaGridColumn.Caption = "Referencia"
		Me.PropReferenciaGridColumn.FieldName = "Referencia"
		Me.PropReferenciaGridColumn.Name = "PropReferenciaGridColumn"
		Me.PropReferenciaGridColumn.Visible = True
		Me.PropReferenciaGridColumn.VisibleIndex = 13
		Me.PropReferenciaGridColumn.Width = 220
		'
		'NumRegIdTribTextEdit
		'
		Me.NumRegIdTribTextEdit.Location = New System.Drawing.Point(339, -361)
		Me.NumRegIdTribTextEdit.MenuManager = Me.RibbonControl
		Me.NumRegIdTribTextEdit.Name = "NumRegIdTribTextEdit"
		Me.NumRegIdTribTextEdit.Size = New System.Drawing.Size(125, 20)
		Me.NumRegIdTribTextEdit.StyleController = Me.LayoutControl1
		Me.NumRegIdTribTextEdit.TabIndex = 108
		'
		'NumOrdenTextEdit
		'
		Me.NumOrdenTextEdit.Location = New System.Drawing.Point(329, -160)
		Me.NumOrdenTextEdit.MenuManager = Me.RibbonControl
		Me.NumOrdenTextEdit.Name = "NumOrdenTextEdit"
		Me.NumOrdenTextEdit.Size = New System.Drawing.Size(109, 20)
		Me.NumOrdenTextEdit.StyleController = Me.LayoutControl1
		Me.NumOrdenTextEdit.TabIndex = 105
		'
		'CondPagoTextEdit
		'
		Me.CondPagoTextEdit.Location = New System.Drawing.Point(119, -184)
		Me.CondPagoTextEdit.MenuManager = Me.RibbonControl
		Me.CondPagoTextEdit.Name = "CondPagoTextEdit"
		Me.CondPagoTextEdit.Size = New System.Drawing.Size(101, 20)
		Me.CondPagoTextEdit.StyleController = Me.LayoutControl1
		Me.CondPagoTextEdit.TabIndex = 101
		'
		'CorreoTextEdit
		'
		Me.CorreoTextEdit.Location = New System.Drawing.Point(119, -385)
		Me.CorreoTextEdit.MenuManager = Me.RibbonControl
		Me.CorreoTextEdit.Name = "CorreoTextEdit"
		Me.CorreoTextEdit.Size = New System.Drawing.Size(571, 20)
		Me.CorreoTextEdit.StyleController = Me.LayoutControl1
		Me.CorreoTextEdit.TabIndex = 100
		'
		'ReferenciaTextEdit
		'
		Me.ReferenciaTextEdit.Location = New System.Drawing.Point(105, -259)
		Me.ReferenciaTextEdit.MenuManager = Me.RibbonControl
		Me.ReferenciaTextEdit.Name = "ReferenciaTextEdit"
		Me.ReferenciaTextEdit.Size = New System.Drawing.Size(360, 20)
		Me.ReferenciaTextEdit.StyleController = Me.LayoutControl1
		Me.ReferenciaTextEdit.TabIndex = 93
		'
		'NumInteriorTextEdit
		'
		Me.NumInteriorTextEdit.Location = New System.Drawing.Point(778, -283)
		Me.NumInteriorTextEdit.MenuManager = Me.RibbonControl
		Me.NumInteriorTextEdit.Name = "NumInteriorTextEdit"
		Me.NumInteriorTextEdit.Size = New System.Drawing.Size(147, 20)
		Me.NumInteriorTextEdit.StyleController = Me.LayoutControl1
		Me.NumInteriorTextEdit.TabIndex = 92
		'
		'NumExteriorTextEdit
		'
		Me.NumExteriorTextEdit.Location = New System.Drawing.Point(554, -283)
		Me.NumExteriorTextEdit.MenuManager = Me.RibbonControl
		Me.NumExteriorTextEdit.Name = "NumExteriorTextEdit"
		Me.NumExteriorTextEdit.Size = New System.Drawing.Size(135, 20)
		Me.NumExteriorTextEdit.StyleController = Me.LayoutControl1
		Me.NumExteriorTextEdit.TabIndex = 91
		'
		'CalleTextEdit
		'
		Me.CalleTextEdit.Location = New System.Drawing.Point(105, -283)
		Me.CalleTextEdit.MenuManager = Me.RibbonControl
		Me.CalleTextEdit.Name = "CalleTextEdit"
		Me.CalleTextEdit.Size = New System.Drawing.Size(360, 20)
		Me.CalleTextEdit.StyleController = Me.LayoutControl1
		Me.CalleTextEdit.TabIndex = 90
		'
		'RazonSocialTextEdit
		'
		Me.RazonSocialTextEdit.Location = New System.Drawing.Point(119, -409)
		Me.RazonSocialTextEdit.MenuManager = Me.RibbonControl
		Me.RazonSocialTextEdit.Name = "RazonSocialTextEdit"
		Me.RazonSocialTextEdit.Size = New System.Drawing.Size(571, 20)
		Me.RazonSocialTextEdit.StyleController = Me.LayoutControl1
		Me.RazonSocialTextEdit.TabIndex = 89
		'
		'NombreComercialTextEdit
		'
		Me.NombreComercialTextEdit.Location = New System.Drawing.Point(119, -433)
		Me.NombreComercialTextEdit.MenuManager = Me.RibbonControl
		Me.NombreComercialTextEdit.Name = "NombreComercialTextEdit"
		Me.NombreComercialTextEdit.Size = New System.Drawing.Size(571, 20)
		Me.NombreComercialTextEdit.StyleController = Me.LayoutControl1
		Me.NombreComercialTextEdit.TabIndex = 88
		'
		'TotalDIstanciaRecorridaSpinEdit
		'
		Me.TotalDIstanciaRecorridaSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.TotalDIstanciaRecorridaSpinEdit.Location = New System.Drawing.Point(769, 200)
		Me.TotalDIstanciaRecorridaSpinEdit.MenuManager = Me.RibbonControl
		Me.TotalDIstanciaRecorridaSpinEdit.Name = "TotalDIstanciaRecorridaSpinEdit"
		Me.TotalDIstanciaRecorridaSpinEdit.Properties.ReadOnly = True
		Me.TotalDIstanciaRecorridaSpinEdit.Size = New System.Drawing.Size(173, 20)
		Me.TotalDIstanciaRecorridaSpinEdit.StyleController = Me.LayoutControl1
		Me.TotalDIstanciaRecorridaSpinEdit.TabIndex = 87
		'
		'ViaEntradaSalidaButtonEdit
		'
		Me.ViaEntradaSalidaButtonEdit.Location = New System.Drawing.Point(514, 200)
		Me.ViaEntradaSalidaButtonEdit.MenuManager = Me.RibbonControl
		Me.ViaEntradaSalidaButtonEdit.Name = "ViaEntradaSalidaButtonEdit"
		Me.ViaEntradaSalidaButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.ViaEntradaSalidaButtonEdit.Size = New System.Drawing.Size(127, 20)
		Me.ViaEntradaSalidaButtonEdit.StyleController = Me.LayoutControl1
		Me.ViaEntradaSalidaButtonEdit.TabIndex = 86
		'
		'EntradaSalidaComboBoxEdit
		'
		Me.EntradaSalidaComboBoxEdit.EditValue = "Entrada"
		Me.EntradaSalidaComboBoxEdit.Location = New System.Drawing.Point(288, 200)
		Me.EntradaSalidaComboBoxEdit.MenuManager = Me.RibbonControl
		Me.EntradaSalidaComboBoxEdit.Name = "EntradaSalidaComboBoxEdit"
		Me.EntradaSalidaComboBoxEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.EntradaSalidaComboBoxEdit.Properties.Items.AddRange(New Object() {"Entrada", "Salida"})
		Me.EntradaSalidaComboBoxEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
		Me.EntradaSalidaComboBoxEdit.Size = New System.Drawing.Size(87, 20)
		Me.EntradaSalidaComboBoxEdit.StyleController = Me.LayoutControl1
		Me.EntradaSalidaComboBoxEdit.TabIndex = 80
		'
		'TranspInternacionalCheckEdit
		'
		Me.TranspInternacionalCheckEdit.Location = New System.Drawing.Point(139, 200)
		Me.TranspInternacionalCheckEdit.MenuManager = Me.RibbonControl
		Me.TranspInternacionalCheckEdit.Name = "TranspInternacionalCheckEdit"
		Me.TranspInternacionalCheckEdit.Properties.Caption = ""
		Me.TranspInternacionalCheckEdit.Size = New System.Drawing.Size(20, 20)
		Me.TranspInternacionalCheckEdit.StyleController = Me.LayoutControl1
		Me.TranspInternacionalCheckEdit.TabIndex = 79
		'
		'CtrL_UbicacionDestino
		'
		Me.CtrL_UbicacionDestino.ds_helps = Nothing
		Me.CtrL_UbicacionDestino.Location = New System.Drawing.Point(29, 285)
		Me.CtrL_UbicacionDestino.Name = "CtrL_UbicacionDestino"
		Me.CtrL_UbicacionDestino.Size = New System.Drawing.Size(1244, 455)
		Me.CtrL_UbicacionDestino.TabIndex = 77
		Me.CtrL_UbicacionDestino.TipoTransporte = CartaPorteCore.General.CLS_Enumeradores.eTipoTransporte.Terrestre
		Me.CtrL_UbicacionDestino.TipoUbicacion = CartaPorteCore.General.CLS_Enumeradores.eTipoUbicacion.uDestino
		Me.CtrL_UbicacionDestino.TransporteInternacional = False
		Me.CtrL_UbicacionDestino.UbicacionIntermedia = False
		'
		'CtrL_UbicacionOrigen
		'
		Me.CtrL_UbicacionOrigen.ds_helps = Nothing
		Me.CtrL_UbicacionOrigen.Location = New System.Drawing.Point(29, 285)
		Me.CtrL_UbicacionOrigen.Name = "CtrL_UbicacionOrigen"
		Me.CtrL_UbicacionOrigen.Size = New System.Drawing.Size(1244, 455)
		Me.CtrL_UbicacionOrigen.TabIndex = 76
		Me.CtrL_UbicacionOrigen.TipoTransporte = CartaPorteCore.General.CLS_Enumeradores.eTipoTransporte.Terrestre
		Me.CtrL_UbicacionOrigen.TipoUbicacion = CartaPorteCore.General.CLS_Enumeradores.eTipoUbicacion.uOrigen
		Me.CtrL_UbicacionOrigen.TransporteInternacional = False
		Me.CtrL_UbicacionOrigen.UbicacionIntermedia = False
		'
		'TFDerechosDePasoGridControl
		'
		Me.TFDerechosDePasoGridControl.Location = New System.Drawing.Point(23, 420)
		Me.TFDerechosDePasoGridControl.MainView = Me.TFDerechosDePasoGridView
		Me.TFDerechosDePasoGridControl.MenuManager = Me.RibbonControl
		Me.TFDerechosDePasoGridControl.MinimumSize = New System.Drawing.Size(0, 200)
		Me.TFDerechosDePasoGridControl.Name = "TFDerechosDePasoGridControl"
		Me.TFDerechosDePasoGridControl.Size = New System.Drawing.Size(537, 326)
		Me.TFDerechosDePasoGridControl.TabIndex = 74
		Me.TFDerechosDePasoGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TFDerechosDePasoGridView})
		'
		'TFDerechosDePasoGridView
		'
		Me.TFDerechosDePasoGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.TFTipoDerechoDePasoGridColumn, Me.TFKilometrajePagadoGridColumn})
		Me.TFDerechosDePasoGridView.GridControl = Me.TFDerechosDePasoGridControl
		Me.TFDerechosDePasoGridView.Name = "TFDerechosDePasoGridView"
		Me.TFDerechosDePasoGridView.OptionsBehavior.Editable = False
		Me.TFDerechosDePasoGridView.OptionsBehavior.ReadOnly = True
		Me.TFDerechosDePasoGridView.OptionsView.ColumnAutoWidth = False
		Me.TFDerechosDePasoGridView.OptionsView.ShowGroupPanel = False
		'
		'TFTipoDerechoDePasoGridColumn
		'
		Me.TFTipoDerechoDePasoGridColumn.Caption = "Tipo Derecho de Paso"
		Me.TFTipoDerechoDePasoGridColumn.FieldName = "TipoDerechoDePaso"
		Me.TFTipoDerechoDePasoGridColumn.Name = "TFTipoDerechoDePasoGridColumn"
		Me.TFTipoDerechoDePasoGridColumn.Visible = True
		Me.TFTipoDerechoDePasoGridColumn.VisibleIndex = 0
		Me.TFTipoDerechoDePasoGridColumn.Width = 138
		'
		'TFKilometrajePagadoGridColumn
		'
		Me.TFKilometrajePagadoGridColumn.Caption = "Kilometraje Pagado"
		Me.TFKilometrajePagadoGridColumn.FieldName = "KilometrajePagado"
		Me.TFKilometrajePagadoGridColumn.Name = "TFKilometrajePagadoGridColumn"
		Me.TFKilometrajePagadoGridColumn.Visible = True
		Me.TFKilometrajePagadoGridColumn.VisibleIndex = 1
		Me.TFKilometrajePagadoGridColumn.Width = 152
		'
		'TFConcecionarioButtonEdit
		'
		Me.TFConcecionarioButtonEdit.Location = New System.Drawing.Point(145, 372)
		Me.TFConcecionarioButtonEdit.MenuManager = Me.RibbonControl
		Me.TFConcecionarioButtonEdit.Name = "TFConcecionarioButtonEdit"
		Me.TFConcecionarioButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.TFConcecionarioButtonEdit.Size = New System.Drawing.Size(171, 20)
		Me.TFConcecionarioButtonEdit.StyleController = Me.LayoutControl1
		Me.TFConcecionarioButtonEdit.TabIndex = 73
		'
		'TFNumPolizaSeguroTextEdit
		'
		Me.TFNumPolizaSeguroTextEdit.Location = New System.Drawing.Point(145, 324)
		Me.TFNumPolizaSeguroTextEdit.MenuManager = Me.RibbonControl
		Me.TFNumPolizaSeguroTextEdit.Name = "TFNumPolizaSeguroTextEdit"
		Me.TFNumPolizaSeguroTextEdit.Size = New System.Drawing.Size(171, 20)
		Me.TFNumPolizaSeguroTextEdit.StyleController = Me.LayoutControl1
		Me.TFNumPolizaSeguroTextEdit.TabIndex = 72
		'
		'TFNombreAseguradoraTextEdit
		'
		Me.TFNombreAseguradoraTextEdit.Location = New System.Drawing.Point(145, 348)
		Me.TFNombreAseguradoraTextEdit.MenuManager = Me.RibbonControl
		Me.TFNombreAseguradoraTextEdit.Name = "TFNombreAseguradoraTextEdit"
		Me.TFNombreAseguradoraTextEdit.Size = New System.Drawing.Size(555, 20)
		Me.TFNombreAseguradoraTextEdit.StyleController = Me.LayoutControl1
		Me.TFNombreAseguradoraTextEdit.TabIndex = 71
		'
		'TFTipoDeServicioButtonEdit
		'
		Me.TFTipoDeServicioButtonEdit.Location = New System.Drawing.Point(145, 300)
		Me.TFTipoDeServicioButtonEdit.MenuManager = Me.RibbonControl
		Me.TFTipoDeServicioButtonEdit.Name = "TFTipoDeServicioButtonEdit"
		Me.TFTipoDeServicioButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.TFTipoDeServicioButtonEdit.Size = New System.Drawing.Size(171, 20)
		Me.TFTipoDeServicioButtonEdit.StyleController = Me.LayoutControl1
		Me.TFTipoDeServicioButtonEdit.TabIndex = 70
		'
		'TAResidenciaFiscalEmbarcadorButtonEdit
		'
		Me.TAResidenciaFiscalEmbarcadorButtonEdit.Location = New System.Drawing.Point(770, 525)
		Me.TAResidenciaFiscalEmbarcadorButtonEdit.MenuManager = Me.RibbonControl
		Me.TAResidenciaFiscalEmbarcadorButtonEdit.Name = "TAResidenciaFiscalEmbarcadorButtonEdit"
		Me.TAResidenciaFiscalEmbarcadorButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.TAResidenciaFiscalEmbarcadorButtonEdit.Size = New System.Drawing.Size(159, 20)
		Me.TAResidenciaFiscalEmbarcadorButtonEdit.StyleController = Me.LayoutControl1
		Me.TAResidenciaFiscalEmbarcadorButtonEdit.TabIndex = 69
		'
		'TANumRegTribEmbarcadorTextEdit
		'
		Me.TANumRegTribEmbarcadorTextEdit.Location = New System.Drawing.Point(770, 501)
		Me.TANumRegTribEmbarcadorTextEdit.MenuManager = Me.RibbonControl
		Me.TANumRegTribEmbarcadorTextEdit.Name = "TANumRegTribEmbarcadorTextEdit"
		Me.TANumRegTribEmbarcadorTextEdit.Size = New System.Drawing.Size(159, 20)
		Me.TANumRegTribEmbarcadorTextEdit.StyleController = Me.LayoutControl1
		Me.TANumRegTribEmbarcadorTextEdit.TabIndex = 68
		'
		'TANombreEmbarcadorTextEdit
		'
		Me.TANombreEmbarcadorTextEdit.Location = New System.Drawing.Point(770, 477)
		Me.TANombreEmbarcadorTextEdit.MenuManager = Me.RibbonControl
		Me.TANombreEmbarcadorTextEdit.Name = "TANombreEmbarcadorTextEdit"
		Me.TANombreEmbarcadorTextEdit.Size = New System.Drawing.Size(500, 20)
		Me.TANombreEmbarcadorTextEdit.StyleController = Me.LayoutControl1
		Me.TANombreEmbarcadorTextEdit.TabIndex = 67
		'
		'TARFCEmbarcadorButtonEdit
		'
		Me.TARFCEmbarcadorButtonEdit.Location = New System.Drawing.Point(770, 453)
		Me.TARFCEmbarcadorButtonEdit.MenuManager = Me.RibbonControl
		Me.TARFCEmbarcadorButtonEdit.Name = "TARFCEmbarcadorButtonEdit"
		Me.TARFCEmbarcadorButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.TARFCEmbarcadorButtonEdit.Size = New System.Drawing.Size(159, 20)
		Me.TARFCEmbarcadorButtonEdit.StyleController = Me.LayoutControl1
		Me.TARFCEmbarcadorButtonEdit.TabIndex = 66
		'
		'TAResidenciaFiscalTransportistaButtonEdit
		'
		Me.TAResidenciaFiscalTransportistaButtonEdit.Location = New System.Drawing.Point(157, 525)
		Me.TAResidenciaFiscalTransportistaButtonEdit.MenuManager = Me.RibbonControl
		Me.TAResidenciaFiscalTransportistaButtonEdit.Name = "TAResidenciaFiscalTransportistaButtonEdit"
		Me.TAResidenciaFiscalTransportistaButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.TAResidenciaFiscalTransportistaButtonEdit.Size = New System.Drawing.Size(158, 20)
		Me.TAResidenciaFiscalTransportistaButtonEdit.StyleController = Me.LayoutControl1
		Me.TAResidenciaFiscalTransportistaButtonEdit.TabIndex = 65
		'
		'TACodigoTransportistaButtonEdit
		'
		Me.TACodigoTransportistaButtonEdit.Location = New System.Drawing.Point(157, 549)
		Me.TACodigoTransportistaButtonEdit.MenuManager = Me.RibbonControl
		Me.TACodigoTransportistaButtonEdit.Name = "TACodigoTransportistaButtonEdit"
		Me.TACodigoTransportistaButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.TACodigoTransportistaButtonEdit.Size = New System.Drawing.Size(158, 20)
		Me.TACodigoTransportistaButtonEdit.StyleController = Me.LayoutControl1
		Me.TACodigoTransportistaButtonEdit.TabIndex = 64
		'
		'TANumRegTribTransportistaTextEdit
		'
		Me.TANumRegTribTransportistaTextEdit.Location = New System.Drawing.Point(157, 501)
		Me.TANumRegTribTransportistaTextEdit.MenuManager = Me.RibbonControl
		Me.TANumRegTribTransportistaTextEdit.Name = "TANumRegTribTransportistaTextEdit"
		Me.TANumRegTribTransportistaTextEdit.Size = New System.Drawing.Size(158, 20)
		Me.TANumRegTribTransportistaTextEdit.StyleController = Me.LayoutControl1
		Me.TANumRegTribTransportistaTextEdit.TabIndex = 63
		'
		'TANombreTransportistaTextEdit
		'
		Me.TANombreTransportistaTextEdit.Location = New System.Drawing.Point(157, 477)
		Me.TANombreTransportistaTextEdit.MenuManager = Me.RibbonControl
		Me.TANombreTransportistaTextEdit.Name = "TANombreTransportistaTextEdit"
		Me.TANombreTransportistaTextEdit.Size = New System.Drawing.Size(460, 20)
		Me.TANombreTransportistaTextEdit.StyleController = Me.LayoutControl1
		Me.TANombreTransportistaTextEdit.TabIndex = 62
		'
		'TARFCTransportistaButtonEdit
		'
		Me.TARFCTransportistaButtonEdit.Location = New System.Drawing.Point(157, 453)
		Me.TARFCTransportistaButtonEdit.MenuManager = Me.RibbonControl
		Me.TARFCTransportistaButtonEdit.Name = "TARFCTransportistaButtonEdit"
		Me.TARFCTransportistaButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.TARFCTransportistaButtonEdit.Size = New System.Drawing.Size(158, 20)
		Me.TARFCTransportistaButtonEdit.StyleController = Me.LayoutControl1
		Me.TARFCTransportistaButtonEdit.TabIndex = 61
		'
		'TALugarContratoTextEdit
		'
		Me.TALugarContratoTextEdit.Location = New System.Drawing.Point(145, 396)
		Me.TALugarContratoTextEdit.MenuManager = Me.RibbonControl
		Me.TALugarContratoTextEdit.Name = "TALugarContratoTextEdit"
		Me.TALugarContratoTextEdit.Size = New System.Drawing.Size(1137, 20)
		Me.TALugarContratoTextEdit.StyleController = Me.LayoutControl1
		Me.TALugarContratoTextEdit.TabIndex = 60
		'
		'TANumeroGuiaTextEdit
		'
		Me.TANumeroGuiaTextEdit.Location = New System.Drawing.Point(145, 372)
		Me.TANumeroGuiaTextEdit.MenuManager = Me.RibbonControl
		Me.TANumeroGuiaTextEdit.Name = "TANumeroGuiaTextEdit"
		Me.TANumeroGuiaTextEdit.Size = New System.Drawing.Size(160, 20)
		Me.TANumeroGuiaTextEdit.StyleController = Me.LayoutControl1
		Me.TANumeroGuiaTextEdit.TabIndex = 59
		'
		'TANumPolizaSeguroTextEdit
		'
		Me.TANumPolizaSeguroTextEdit.Location = New System.Drawing.Point(145, 348)
		Me.TANumPolizaSeguroTextEdit.MenuManager = Me.RibbonControl
		Me.TANumPolizaSeguroTextEdit.Name = "TANumPolizaSeguroTextEdit"
		Me.TANumPolizaSeguroTextEdit.Size = New System.Drawing.Size(160, 20)
		Me.TANumPolizaSeguroTextEdit.StyleController = Me.LayoutControl1
		Me.TANumPolizaSeguroTextEdit.TabIndex = 58
		'
		'TANombreAseguradoraTextEdit
		'
		Me.TANombreAseguradoraTextEdit.Location = New System.Drawing.Point(434, 348)
		Me.TANombreAseguradoraTextEdit.MenuManager = Me.RibbonControl
		Me.TANombreAseguradoraTextEdit.Name = "TANombreAseguradoraTextEdit"
		Me.TANombreAseguradoraTextEdit.Size = New System.Drawing.Size(353, 20)
		Me.TANombreAseguradoraTextEdit.StyleController = Me.LayoutControl1
		Me.TANombreAseguradoraTextEdit.TabIndex = 57
		'
		'TAMatriculaAeronaveTextEdit
		'
		Me.TAMatriculaAeronaveTextEdit.Location = New System.Drawing.Point(145, 324)
		Me.TAMatriculaAeronaveTextEdit.MenuManager = Me.RibbonControl
		Me.TAMatriculaAeronaveTextEdit.Name = "TAMatriculaAeronaveTextEdit"
		Me.TAMatriculaAeronaveTextEdit.Size = New System.Drawing.Size(160, 20)
		Me.TAMatriculaAeronaveTextEdit.StyleController = Me.LayoutControl1
		Me.TAMatriculaAeronaveTextEdit.TabIndex = 56
		'
		'TANumPermisoSCTTextEdit
		'
		Me.TANumPermisoSCTTextEdit.Location = New System.Drawing.Point(434, 300)
		Me.TANumPermisoSCTTextEdit.MenuManager = Me.RibbonControl
		Me.TANumPermisoSCTTextEdit.Name = "TANumPermisoSCTTextEdit"
		Me.TANumPermisoSCTTextEdit.Size = New System.Drawing.Size(190, 20)
		Me.TANumPermisoSCTTextEdit.StyleController = Me.LayoutControl1
		Me.TANumPermisoSCTTextEdit.TabIndex = 55
		'
		'TAPermisoSCTButtonEdit
		'
		Me.TAPermisoSCTButtonEdit.Location = New System.Drawing.Point(145, 300)
		Me.TAPermisoSCTButtonEdit.MenuManager = Me.RibbonControl
		Me.TAPermisoSCTButtonEdit.Name = "TAPermisoSCTButtonEdit"
		Me.TAPermisoSCTButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.TAPermisoSCTButtonEdit.Size = New System.Drawing.Size(160, 20)
		Me.TAPermisoSCTButtonEdit.StyleController = Me.LayoutControl1
		Me.TAPermisoSCTButtonEdit.TabIndex = 54
		'
		'MercPesoNetoTotalSpinEdit
		'
		Me.MercPesoNetoTotalSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.MercPesoNetoTotalSpinEdit.Location = New System.Drawing.Point(674, 250)
		Me.MercPesoNetoTotalSpinEdit.MenuManager = Me.RibbonControl
		Me.MercPesoNetoTotalSpinEdit.Name = "MercPesoNetoTotalSpinEdit"
		Me.MercPesoNetoTotalSpinEdit.Properties.ReadOnly = True
		Me.MercPesoNetoTotalSpinEdit.Size = New System.Drawing.Size(91, 20)
		Me.MercPesoNetoTotalSpinEdit.StyleController = Me.LayoutControl1
		Me.MercPesoNetoTotalSpinEdit.TabIndex = 52
		'
		'TMNumConocimientoEmbarcacionTextEdit
		'
		Me.TMNumConocimientoEmbarcacionTextEdit.Location = New System.Drawing.Point(692, 372)
		Me.TMNumConocimientoEmbarcacionTextEdit.MenuManager = Me.RibbonControl
		Me.TMNumConocimientoEmbarcacionTextEdit.Name = "TMNumConocimientoEmbarcacionTextEdit"
		Me.TMNumConocimientoEmbarcacionTextEdit.Size = New System.Drawing.Size(189, 20)

    End Sub

End Class
End Namespace
