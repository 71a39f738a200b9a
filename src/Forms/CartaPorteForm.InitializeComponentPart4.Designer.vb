Namespace Forms
Partial Class CartaPorteForm
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CartaPorteForm))
        '
        'TMNumConocimientoEmbarcacionTextEdit
        '
        Me.TMNumConocimientoEmbarcacionTextEdit.StyleController = Me.LayoutControl1
        Me.TMNumConocimientoEmbarcacionTextEdit.TabIndex = 51
        '
        'TMNumViajeTextEdit
        '
        Me.TMNumViajeTextEdit.Location = New System.Drawing.Point(409, 372)
        Me.TMNumViajeTextEdit.MenuManager = Me.RibbonControl
        Me.TMNumViajeTextEdit.Name = "TMNumViajeTextEdit"
        Me.TMNumViajeTextEdit.Size = New System.Drawing.Size(104, 20)
        Me.TMNumViajeTextEdit.StyleController = Me.LayoutControl1
        Me.TMNumViajeTextEdit.TabIndex = 50
        '
        'TMNumAutorizacionNavieroButtonEdit
        '
        Me.TMNumAutorizacionNavieroButtonEdit.Location = New System.Drawing.Point(155, 372)
        Me.TMNumAutorizacionNavieroButtonEdit.MenuManager = Me.RibbonControl
        Me.TMNumAutorizacionNavieroButtonEdit.Name = "TMNumAutorizacionNavieroButtonEdit"
        Me.TMNumAutorizacionNavieroButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TMNumAutorizacionNavieroButtonEdit.Size = New System.Drawing.Size(115, 20)
        Me.TMNumAutorizacionNavieroButtonEdit.StyleController = Me.LayoutControl1
        Me.TMNumAutorizacionNavieroButtonEdit.TabIndex = 49
        '
        'TMNombreAgenteNavieroTextEdit
        '
        Me.TMNombreAgenteNavieroTextEdit.Location = New System.Drawing.Point(409, 348)
        Me.TMNombreAgenteNavieroTextEdit.MenuManager = Me.RibbonControl
        Me.TMNombreAgenteNavieroTextEdit.Name = "TMNombreAgenteNavieroTextEdit"
        Me.TMNombreAgenteNavieroTextEdit.Size = New System.Drawing.Size(330, 20)
        Me.TMNombreAgenteNavieroTextEdit.StyleController = Me.LayoutControl1
        Me.TMNombreAgenteNavieroTextEdit.TabIndex = 48
        '
        'TMLineaNavieraTextEdit
        '
        Me.TMLineaNavieraTextEdit.Location = New System.Drawing.Point(155, 348)
        Me.TMLineaNavieraTextEdit.MenuManager = Me.RibbonControl
        Me.TMLineaNavieraTextEdit.Name = "TMLineaNavieraTextEdit"
        Me.TMLineaNavieraTextEdit.Size = New System.Drawing.Size(115, 20)
        Me.TMLineaNavieraTextEdit.StyleController = Me.LayoutControl1
        Me.TMLineaNavieraTextEdit.TabIndex = 47
        '
        'TMCaladoSpinEdit
        '
        Me.TMCaladoSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TMCaladoSpinEdit.Location = New System.Drawing.Point(711, 495)
        Me.TMCaladoSpinEdit.MenuManager = Me.RibbonControl
        Me.TMCaladoSpinEdit.Name = "TMCaladoSpinEdit"
        Me.TMCaladoSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TMCaladoSpinEdit.Size = New System.Drawing.Size(141, 20)
        Me.TMCaladoSpinEdit.StyleController = Me.LayoutControl1
        Me.TMCaladoSpinEdit.TabIndex = 46
        '
        'TMMangaSpinEdit
        '
        Me.TMMangaSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TMMangaSpinEdit.Location = New System.Drawing.Point(436, 495)
        Me.TMMangaSpinEdit.MenuManager = Me.RibbonControl
        Me.TMMangaSpinEdit.Name = "TMMangaSpinEdit"
        Me.TMMangaSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TMMangaSpinEdit.Size = New System.Drawing.Size(136, 20)
        Me.TMMangaSpinEdit.StyleController = Me.LayoutControl1
        Me.TMMangaSpinEdit.TabIndex = 45
        '
        'TMEsloraSpinEdit
        '
        Me.TMEsloraSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TMEsloraSpinEdit.Location = New System.Drawing.Point(158, 495)
        Me.TMEsloraSpinEdit.MenuManager = Me.RibbonControl
        Me.TMEsloraSpinEdit.Name = "TMEsloraSpinEdit"
        Me.TMEsloraSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TMEsloraSpinEdit.Size = New System.Drawing.Size(139, 20)
        Me.TMEsloraSpinEdit.StyleController = Me.LayoutControl1
        Me.TMEsloraSpinEdit.TabIndex = 44
        '
        'TMNumCertificadoITCTextEdit
        '
        Me.TMNumCertificadoITCTextEdit.Location = New System.Drawing.Point(158, 471)
        Me.TMNumCertificadoITCTextEdit.MenuManager = Me.RibbonControl
        Me.TMNumCertificadoITCTextEdit.Name = "TMNumCertificadoITCTextEdit"
        Me.TMNumCertificadoITCTextEdit.Size = New System.Drawing.Size(139, 20)
        Me.TMNumCertificadoITCTextEdit.StyleController = Me.LayoutControl1
        Me.TMNumCertificadoITCTextEdit.TabIndex = 43
        '
        'TMTipoCargaButtonEdit
        '
        Me.TMTipoCargaButtonEdit.Location = New System.Drawing.Point(711, 471)
        Me.TMTipoCargaButtonEdit.MenuManager = Me.RibbonControl
        Me.TMTipoCargaButtonEdit.Name = "TMTipoCargaButtonEdit"
        Me.TMTipoCargaButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TMTipoCargaButtonEdit.Size = New System.Drawing.Size(141, 20)
        Me.TMTipoCargaButtonEdit.StyleController = Me.LayoutControl1
        Me.TMTipoCargaButtonEdit.TabIndex = 42
        '
        'TMUnidadesDeArqueoBrutoSpinEdit
        '
        Me.TMUnidadesDeArqueoBrutoSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TMUnidadesDeArqueoBrutoSpinEdit.Location = New System.Drawing.Point(436, 471)
        Me.TMUnidadesDeArqueoBrutoSpinEdit.MenuManager = Me.RibbonControl
        Me.TMUnidadesDeArqueoBrutoSpinEdit.Name = "TMUnidadesDeArqueoBrutoSpinEdit"
        Me.TMUnidadesDeArqueoBrutoSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TMUnidadesDeArqueoBrutoSpinEdit.Size = New System.Drawing.Size(136, 20)
        Me.TMUnidadesDeArqueoBrutoSpinEdit.StyleController = Me.LayoutControl1
        Me.TMUnidadesDeArqueoBrutoSpinEdit.TabIndex = 41
        '
        'TMNacionalidadEmbarcacionButtonEdit
        '
        Me.TMNacionalidadEmbarcacionButtonEdit.Location = New System.Drawing.Point(436, 423)
        Me.TMNacionalidadEmbarcacionButtonEdit.MenuManager = Me.RibbonControl
        Me.TMNacionalidadEmbarcacionButtonEdit.Name = "TMNacionalidadEmbarcacionButtonEdit"
        Me.TMNacionalidadEmbarcacionButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TMNacionalidadEmbarcacionButtonEdit.Size = New System.Drawing.Size(136, 20)
        Me.TMNacionalidadEmbarcacionButtonEdit.StyleController = Me.LayoutControl1
        Me.TMNacionalidadEmbarcacionButtonEdit.TabIndex = 40
        '
        'TMNombreEmbarcacionTextEdit
        '
        Me.TMNombreEmbarcacionTextEdit.Location = New System.Drawing.Point(158, 447)
        Me.TMNombreEmbarcacionTextEdit.MenuManager = Me.RibbonControl
        Me.TMNombreEmbarcacionTextEdit.Name = "TMNombreEmbarcacionTextEdit"
        Me.TMNombreEmbarcacionTextEdit.Size = New System.Drawing.Size(414, 20)
        Me.TMNombreEmbarcacionTextEdit.StyleController = Me.LayoutControl1
        Me.TMNombreEmbarcacionTextEdit.TabIndex = 39
        '
        'TMAnioEmbarcacionSpinEdit
        '
        Me.TMAnioEmbarcacionSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TMAnioEmbarcacionSpinEdit.Location = New System.Drawing.Point(711, 399)
        Me.TMAnioEmbarcacionSpinEdit.MenuManager = Me.RibbonControl
        Me.TMAnioEmbarcacionSpinEdit.Name = "TMAnioEmbarcacionSpinEdit"
        Me.TMAnioEmbarcacionSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TMAnioEmbarcacionSpinEdit.Size = New System.Drawing.Size(155, 20)
        Me.TMAnioEmbarcacionSpinEdit.StyleController = Me.LayoutControl1
        Me.TMAnioEmbarcacionSpinEdit.TabIndex = 38
        '
        'TMNumeroOMITextEdit
        '
        Me.TMNumeroOMITextEdit.Location = New System.Drawing.Point(158, 399)
        Me.TMNumeroOMITextEdit.MenuManager = Me.RibbonControl
        Me.TMNumeroOMITextEdit.Name = "TMNumeroOMITextEdit"
        Me.TMNumeroOMITextEdit.Size = New System.Drawing.Size(139, 20)
        Me.TMNumeroOMITextEdit.StyleController = Me.LayoutControl1
        Me.TMNumeroOMITextEdit.TabIndex = 37
        '
        'TMMatriculaTextEdit
        '
        Me.TMMatriculaTextEdit.Location = New System.Drawing.Point(436, 399)
        Me.TMMatriculaTextEdit.MenuManager = Me.RibbonControl
        Me.TMMatriculaTextEdit.Name = "TMMatriculaTextEdit"
        Me.TMMatriculaTextEdit.Size = New System.Drawing.Size(136, 20)
        Me.TMMatriculaTextEdit.StyleController = Me.LayoutControl1
        Me.TMMatriculaTextEdit.TabIndex = 36
        '
        'TMTipoEmbarcacionButtonEdit
        '
        Me.TMTipoEmbarcacionButtonEdit.Location = New System.Drawing.Point(158, 423)
        Me.TMTipoEmbarcacionButtonEdit.MenuManager = Me.RibbonControl
        Me.TMTipoEmbarcacionButtonEdit.Name = "TMTipoEmbarcacionButtonEdit"
        Me.TMTipoEmbarcacionButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TMTipoEmbarcacionButtonEdit.Size = New System.Drawing.Size(139, 20)
        Me.TMTipoEmbarcacionButtonEdit.StyleController = Me.LayoutControl1
        Me.TMTipoEmbarcacionButtonEdit.TabIndex = 35
        '
        'TMNumPolizaSeguroTextEdit
        '
        Me.TMNumPolizaSeguroTextEdit.Location = New System.Drawing.Point(155, 324)
        Me.TMNumPolizaSeguroTextEdit.MenuManager = Me.RibbonControl
        Me.TMNumPolizaSeguroTextEdit.Name = "TMNumPolizaSeguroTextEdit"
        Me.TMNumPolizaSeguroTextEdit.Size = New System.Drawing.Size(115, 20)
        Me.TMNumPolizaSeguroTextEdit.StyleController = Me.LayoutControl1
        Me.TMNumPolizaSeguroTextEdit.TabIndex = 34
        '
        'TMNombreAseguradoraTextEdit
        '
        Me.TMNombreAseguradoraTextEdit.Location = New System.Drawing.Point(409, 324)
        Me.TMNombreAseguradoraTextEdit.MenuManager = Me.RibbonControl
        Me.TMNombreAseguradoraTextEdit.Name = "TMNombreAseguradoraTextEdit"
        Me.TMNombreAseguradoraTextEdit.Size = New System.Drawing.Size(330, 20)
        Me.TMNombreAseguradoraTextEdit.StyleController = Me.LayoutControl1
        Me.TMNombreAseguradoraTextEdit.TabIndex = 33
        '
        'TMNumPermisoSCTTextEdit
        '
        Me.TMNumPermisoSCTTextEdit.Location = New System.Drawing.Point(409, 300)
        Me.TMNumPermisoSCTTextEdit.MenuManager = Me.RibbonControl
        Me.TMNumPermisoSCTTextEdit.Name = "TMNumPermisoSCTTextEdit"
        Me.TMNumPermisoSCTTextEdit.Size = New System.Drawing.Size(104, 20)
        Me.TMNumPermisoSCTTextEdit.StyleController = Me.LayoutControl1
        Me.TMNumPermisoSCTTextEdit.TabIndex = 32
        '
        'TMPermisoSCTButtonEdit
        '
        Me.TMPermisoSCTButtonEdit.Location = New System.Drawing.Point(155, 300)
        Me.TMPermisoSCTButtonEdit.MenuManager = Me.RibbonControl
        Me.TMPermisoSCTButtonEdit.Name = "TMPermisoSCTButtonEdit"
        Me.TMPermisoSCTButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TMPermisoSCTButtonEdit.Size = New System.Drawing.Size(115, 20)
        Me.TMPermisoSCTButtonEdit.StyleController = Me.LayoutControl1
        Me.TMPermisoSCTButtonEdit.TabIndex = 31
        '
        'TMContenedoresGridControl
        '
        Me.TMContenedoresGridControl.Location = New System.Drawing.Point(23, 546)
        Me.TMContenedoresGridControl.MainView = Me.TMContenedoresGridView
        Me.TMContenedoresGridControl.MenuManager = Me.RibbonControl
        Me.TMContenedoresGridControl.MinimumSize = New System.Drawing.Size(0, 200)
        Me.TMContenedoresGridControl.Name = "TMContenedoresGridControl"
        Me.TMContenedoresGridControl.Size = New System.Drawing.Size(1187, 200)
        Me.TMContenedoresGridControl.TabIndex = 30
        Me.TMContenedoresGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TMContenedoresGridView})
        '
        'TMContenedoresGridView
        '
        Me.TMContenedoresGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.TMCTipoContenedorGridColumn, Me.TMMatriculaContenedorGridColumn, Me.TMNumPrecintoGridColumn})
        Me.TMContenedoresGridView.GridControl = Me.TMContenedoresGridControl
        Me.TMContenedoresGridView.Name = "TMContenedoresGridView"
        Me.TMContenedoresGridView.OptionsBehavior.Editable = False
        Me.TMContenedoresGridView.OptionsBehavior.[ReadOnly] = True
        Me.TMContenedoresGridView.OptionsView.ColumnAutoWidth = False
        Me.TMContenedoresGridView.OptionsView.ShowGroupPanel = False
        Me.TMContenedoresGridView.ViewCaption = "Contenedores"
        '
        'TMCTipoContenedorGridColumn
        '
        Me.TMCTipoContenedorGridColumn.Caption = "Tipo Contenedor"
        Me.TMCTipoContenedorGridColumn.FieldName = "TipoContenedor"
        Me.TMCTipoContenedorGridColumn.Name = "TMCTipoContenedorGridColumn"
        Me.TMCTipoContenedorGridColumn.Visible = True
        Me.TMCTipoContenedorGridColumn.VisibleIndex = 0
        Me.TMCTipoContenedorGridColumn.Width = 97
        '
        'TMMatriculaContenedorGridColumn
        '
        Me.TMMatriculaContenedorGridColumn.Caption = "Matricula Contenedor"
        Me.TMMatriculaContenedorGridColumn.FieldName = "MatriculaContenedor"
        Me.TMMatriculaContenedorGridColumn.Name = "TMMatriculaContenedorGridColumn"
        Me.TMMatriculaContenedorGridColumn.Visible = True
        Me.TMMatriculaContenedorGridColumn.VisibleIndex = 1
        Me.TMMatriculaContenedorGridColumn.Width = 129
        '
        'TMNumPrecintoGridColumn
        '
        Me.TMNumPrecintoGridColumn.Caption = "Núm. Precinto"
        Me.TMNumPrecintoGridColumn.FieldName = "NumPrecinto"
        Me.TMNumPrecintoGridColumn.Name = "TMNumPrecintoGridColumn"
        Me.TMNumPrecintoGridColumn.Visible = True
        Me.TMNumPrecintoGridColumn.VisibleIndex = 2
        Me.TMNumPrecintoGridColumn.Width = 130
        '
        'ATFRemolquesGridControl
        '
        Me.ATFRemolquesGridControl.Location = New System.Drawing.Point(23, 420)
        Me.ATFRemolquesGridControl.MainView = Me.ATFRemolquesGridView
        Me.ATFRemolquesGridControl.MenuManager = Me.RibbonControl
        Me.ATFRemolquesGridControl.MinimumSize = New System.Drawing.Size(0, 200)
        Me.ATFRemolquesGridControl.Name = "ATFRemolquesGridControl"
        Me.ATFRemolquesGridControl.Size = New System.Drawing.Size(1187, 326)
        Me.ATFRemolquesGridControl.TabIndex = 29
        Me.ATFRemolquesGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ATFRemolquesGridView})
        '
        'ATFRemolquesGridView
        '
        Me.ATFRemolquesGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ATFSubTipoRemolqueGridColumn, Me.ATFPlacaGridColumn})
        Me.ATFRemolquesGridView.GridControl = Me.ATFRemolquesGridControl
        Me.ATFRemolquesGridView.Name = "ATFRemolquesGridView"
        Me.ATFRemolquesGridView.OptionsBehavior.Editable = False
        Me.ATFRemolquesGridView.OptionsBehavior.[ReadOnly] = True
        Me.ATFRemolquesGridView.OptionsView.ColumnAutoWidth = False
        Me.ATFRemolquesGridView.OptionsView.ShowGroupPanel = False
        Me.ATFRemolquesGridView.ViewCaption = "Remolques"
        '
        'ATFSubTipoRemolqueGridColumn
        '
        Me.ATFSubTipoRemolqueGridColumn.Caption = "Sub Tipo Remolque"
        Me.ATFSubTipoRemolqueGridColumn.FieldName = "SubTipoRemolque"
        Me.ATFSubTipoRemolqueGridColumn.Name = "ATFSubTipoRemolqueGridColumn"
        Me.ATFSubTipoRemolqueGridColumn.Visible = True
        Me.ATFSubTipoRemolqueGridColumn.VisibleIndex = 0
        Me.ATFSubTipoRemolqueGridColumn.Width = 116
        '
        'ATFPlacaGridColumn
        '
        Me.ATFPlacaGridColumn.Caption = "Placa"
        Me.ATFPlacaGridColumn.FieldName = "Placa"
        Me.ATFPlacaGridColumn.Name = "ATFPlacaGridColumn"
        Me.ATFPlacaGridColumn.Visible = True
        Me.ATFPlacaGridColumn.VisibleIndex = 1
        Me.ATFPlacaGridColumn.Width = 143
        '
        'ATFAnioModeloSpinEdit
        '
        Me.ATFAnioModeloSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ATFAnioModeloSpinEdit.Location = New System.Drawing.Point(705, 372)
        Me.ATFAnioModeloSpinEdit.MenuManager = Me.RibbonControl
        Me.ATFAnioModeloSpinEdit.Name = "ATFAnioModeloSpinEdit"
        Me.ATFAnioModeloSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ATFAnioModeloSpinEdit.Size = New System.Drawing.Size(151, 20)
        Me.ATFAnioModeloSpinEdit.StyleController = Me.LayoutControl1
        Me.ATFAnioModeloSpinEdit.TabIndex = 28
        '
        'ATFPlacaVMTextEdit
        '
        Me.ATFPlacaVMTextEdit.Location = New System.Drawing.Point(425, 372)
        Me.ATFPlacaVMTextEdit.MenuManager = Me.RibbonControl
        Me.ATFPlacaVMTextEdit.Name = "ATFPlacaVMTextEdit"
        Me.ATFPlacaVMTextEdit.Properties.Mask.EditMask = "[^(?!.*\s)-]{6,7}"
        Me.ATFPlacaVMTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Regular
        Me.ATFPlacaVMTextEdit.Size = New System.Drawing.Size(151, 20)
        Me.ATFPlacaVMTextEdit.StyleController = Me.LayoutControl1
        Me.ATFPlacaVMTextEdit.TabIndex = 27
        '
        'ATFConfigVehicularButtonEdit
        '
        Me.ATFConfigVehicularButtonEdit.Location = New System.Drawing.Point(145, 372)
        Me.ATFConfigVehicularButtonEdit.MenuManager = Me.RibbonControl
        Me.ATFConfigVehicularButtonEdit.Name = "ATFConfigVehicularButtonEdit"
        Me.ATFConfigVehicularButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ATFConfigVehicularButtonEdit.Size = New System.Drawing.Size(151, 20)
        Me.ATFConfigVehicularButtonEdit.StyleController = Me.LayoutControl1
        Me.ATFConfigVehicularButtonEdit.TabIndex = 26
        '
        'ATFNombreAsegTextEdit
        '
        Me.ATFNombreAsegTextEdit.Location = New System.Drawing.Point(425, 348)
        Me.ATFNombreAsegTextEdit.MenuManager = Me.RibbonControl
        Me.ATFNombreAsegTextEdit.Name = "ATFNombreAsegTextEdit"
        Me.ATFNombreAsegTextEdit.Size = New System.Drawing.Size(431, 20)
        Me.ATFNombreAsegTextEdit.StyleController = Me.LayoutControl1
        Me.ATFNombreAsegTextEdit.TabIndex = 24
        '
        'ATFNumPermSCTTextEdit
        '
        Me.ATFNumPermSCTTextEdit.Location = New System.Drawing.Point(425, 324)
        Me.ATFNumPermSCTTextEdit.MenuManager = Me.RibbonControl
        Me.ATFNumPermSCTTextEdit.Name = "ATFNumPermSCTTextEdit"
        Me.ATFNumPermSCTTextEdit.Size = New System.Drawing.Size(151, 20)
        Me.ATFNumPermSCTTextEdit.StyleController = Me.LayoutControl1
        Me.ATFNumPermSCTTextEdit.TabIndex = 23
        '
        'ATFPermSCTButtonEdit
        '
        Me.ATFPermSCTButtonEdit.Location = New System.Drawing.Point(145, 324)
        Me.ATFPermSCTButtonEdit.MenuManager = Me.RibbonControl
        Me.ATFPermSCTButtonEdit.Name = "ATFPermSCTButtonEdit"
        Me.ATFPermSCTButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ATFPermSCTButtonEdit.Size = New System.Drawing.Size(151, 20)
        Me.ATFPermSCTButtonEdit.StyleController = Me.LayoutControl1
        Me.ATFPermSCTButtonEdit.TabIndex = 22
        '
        'MercUnidadPesoButtonEdit
        '
        Me.MercUnidadPesoButtonEdit.Location = New System.Drawing.Point(92, 250)
        Me.MercUnidadPesoButtonEdit.MenuManager = Me.RibbonControl
        Me.MercUnidadPesoButtonEdit.Name = "MercUnidadPesoButtonEdit"
        Me.MercUnidadPesoButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.MercUnidadPesoButtonEdit.Size = New System.Drawing.Size(91, 20)
        Me.MercUnidadPesoButtonEdit.StyleController = Me.LayoutControl1
        Me.MercUnidadPesoButtonEdit.TabIndex = 21
        '
        'UbicacionesGridControl
        '
        Me.UbicacionesGridControl.Location = New System.Drawing.Point(29, 285)
        Me.UbicacionesGridControl.MainView = Me.UbicacionesGridView
        Me.UbicacionesGridControl.MenuManager = Me.RibbonControl
        Me.UbicacionesGridControl.MinimumSize = New System.Drawing.Size(0, 200)
        Me.UbicacionesGridControl.Name = "UbicacionesGridControl"
        Me.UbicacionesGridControl.Size = New System.Drawing.Size(1136, 455)
        Me.UbicacionesGridControl.TabIndex = 16
        Me.UbicacionesGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.UbicacionesGridView})
        '
        'UbicacionesGridView
        '
        Me.UbicacionesGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.UbicIDUbicacionGridColumn, Me.UbicRFCGridColumn, Me.UbicNombreGridColumn, Me.UbicNumRegIdTribGridColumn, Me.UbicResidenciaFiscalGridColumn5, Me.UbicNumEstacionGridColumn, Me.UbicNombreEstacionGridColumn, Me.UbicNavegacionTraficoGridColumn, Me.UbicFechaHoraGridColumn, Me.UbicTipoEstacionGridColumn, Me.UbicDistanciaRecorridaGridColumn, Me.UbicPaisGridColumn, Me.UbicEstadoGridColumn, Me.UbicMunicipioGridColumn, Me.UbicLocalidadGridColumn, Me.UbicColoniaGridColumn, Me.UbicCodigoPostalGridColumn, Me.UbicCalleGridColumn, Me.UbicNumeroExteriorGridColumn, Me.UbicNumeroInteriorGridColumn, Me.UbicReferenciaGridColumn})
        Me.UbicacionesGridView.GridControl = Me.UbicacionesGridControl
        Me.UbicacionesGridView.Name = "UbicacionesGridView"
        Me.UbicacionesGridView.OptionsBehavior.Editable = False
        Me.UbicacionesGridView.OptionsBehavior.[ReadOnly] = True
        Me.UbicacionesGridView.OptionsView.ColumnAutoWidth = False
        Me.UbicacionesGridView.OptionsView.ShowGroupPanel = False
        '
        'UbicIDUbicacionGridColumn
        '
        Me.UbicIDUbicacionGridColumn.Caption = "ID Ubicación"
        Me.UbicIDUbicacionGridColumn.FieldName = "IDUbicacion"
        Me.UbicIDUbicacionGridColumn.Name = "UbicIDUbicacionGridColumn"
        Me.UbicIDUbicacionGridColumn.Visible = True
        Me.UbicIDUbicacionGridColumn.VisibleIndex = 0
        Me.UbicIDUbicacionGridColumn.Width = 90
        '
        'UbicRFCGridColumn
        '
        Me.UbicRFCGridColumn.Caption = "RFC"
        Me.UbicRFCGridColumn.FieldName = "RFC"
        Me.UbicRFCGridColumn.Name = "UbicRFCGridColumn"
        Me.UbicRFCGridColumn.Visible = True
        Me.UbicRFCGridColumn.VisibleIndex = 1
        Me.UbicRFCGridColumn.Width = 107
        '
        'UbicNombreGridColumn
        '
        Me.UbicNombreGridColumn.Caption = "Nombre"
        Me.UbicNombreGridColumn.FieldName = "Nombre"
        Me.UbicNombreGridColumn.Name = "UbicNombreGridColumn"
        Me.UbicNombreGridColumn.Visible = True
        Me.UbicNombreGridColumn.VisibleIndex = 2
        Me.UbicNombreGridColumn.Width = 167
        '
        'UbicNumRegIdTribGridColumn
        '
        Me.UbicNumRegIdTribGridColumn.Caption = "Núm. Reg. Id Trib."
        Me.UbicNumRegIdTribGridColumn.FieldName = "NumRegIdTrib"
        Me.UbicNumRegIdTribGridColumn.Name = "UbicNumRegIdTribGridColumn"
        Me.UbicNumRegIdTribGridColumn.Visible = True
        Me.UbicNumRegIdTribGridColumn.VisibleIndex = 3
        Me.UbicNumRegIdTribGridColumn.Width = 103
        '
        'UbicResidenciaFiscalGridColumn5
        '
        Me.UbicResidenciaFiscalGridColumn5.Caption = "Residencia Fiscal"
        Me.UbicResidenciaFiscalGridColumn5.FieldName = "ResidenciaFiscal"
        Me.UbicResidenciaFiscalGridColumn5.Name = "UbicResidenciaFiscalGridColumn5"
        Me.UbicResidenciaFiscalGridColumn5.Visible = True
        Me.UbicResidenciaFiscalGridColumn5.VisibleIndex = 4
        Me.UbicResidenciaFiscalGridColumn5.Width = 93
        '
        'UbicNumEstacionGridColumn
        '
        Me.UbicNumEstacionGridColumn.Caption = "No. Estación"
        Me.UbicNumEstacionGridColumn.FieldName = "NumEstacion"
        Me.UbicNumEstacionGridColumn.Name = "UbicNumEstacionGridColumn"
        Me.UbicNumEstacionGridColumn.Visible = True
        Me.UbicNumEstacionGridColumn.VisibleIndex = 5
        Me.UbicNumEstacionGridColumn.Width = 68
        '
        'UbicNombreEstacionGridColumn
        '
        Me.UbicNombreEstacionGridColumn.Caption = "Nombre Estación"
        Me.UbicNombreEstacionGridColumn.FieldName = "NombreEstacion"
        Me.UbicNombreEstacionGridColumn.Name = "UbicNombreEstacionGridColumn"
        Me.UbicNombreEstacionGridColumn.Visible = True
        Me.UbicNombreEstacionGridColumn.VisibleIndex = 6
        Me.UbicNombreEstacionGridColumn.Width = 90
        '
        'UbicNavegacionTraficoGridColumn
        '
        Me.UbicNavegacionTraficoGridColumn.Caption = "Navegación Tráfico"
        Me.UbicNavegacionTraficoGridColumn.FieldName = "NavegacionTrafico"
        Me.UbicNavegacionTraficoGridColumn.Name = "UbicNavegacionTraficoGridColumn"
        Me.UbicNavegacionTraficoGridColumn.Visible = True
        Me.UbicNavegacionTraficoGridColumn.VisibleIndex = 7
        Me.UbicNavegacionTraficoGridColumn.Width = 109
        '
        'UbicFechaHoraGridColumn
        '
        Me.UbicFechaHoraGridColumn.Caption = "Fecha Hora"
        Me.UbicFechaHoraGridColumn.FieldName = "FechaHora"
        Me.UbicFechaHoraGridColumn.Name = "UbicFechaHoraGridColumn"
        Me.UbicFechaHoraGridColumn.Visible = True
        Me.UbicFechaHoraGridColumn.VisibleIndex = 8
        Me.UbicFechaHoraGridColumn.Width = 80
        '
        'UbicTipoEstacionGridColumn
        '
        Me.UbicTipoEstacionGridColumn.Caption = "Tipo Estación"
        Me.UbicTipoEstacionGridColumn.FieldName = "TipoEstacion"
        Me.UbicTipoEstacionGridColumn.Name = "UbicTipoEstacionGridColumn"
        Me.UbicTipoEstacionGridColumn.Visible = True
        Me.UbicTipoEstacionGridColumn.VisibleIndex = 9
        Me.UbicTipoEstacionGridColumn.Width = 93
        '
        'UbicDistanciaRecorridaGridColumn
        '
        Me.UbicDistanciaRecorridaGridColumn.Caption = "Distancia Recorrida"
        Me.UbicDistanciaRecorridaGridColumn.FieldName = "DistanciaRecorrida"
        Me.UbicDistanciaRecorridaGridColumn.Name = "UbicDistanciaRecorridaGridColumn"
        Me.UbicDistanciaRecorridaGridColumn.Visible = True
        Me.UbicDistanciaRecorridaGridColumn.VisibleIndex = 10
        Me.UbicDistanciaRecorridaGridColumn.Width = 120
        '
        'UbicPaisGridColumn
        '
        Me.UbicPaisGridColumn.Caption = "País"
        Me.UbicPaisGridColumn.FieldName = "Pais"
        Me.UbicPaisGridColumn.Name = "UbicPaisGridColumn"
        Me.UbicPaisGridColumn.Visible = True
        Me.UbicPaisGridColumn.VisibleIndex = 11
        '
        'UbicEstadoGridColumn
        '
        Me.UbicEstadoGridColumn.Caption = "Estado"
        Me.UbicEstadoGridColumn.FieldName = "Estado"
        Me.UbicEstadoGridColumn.Name = "UbicEstadoGridColumn"
        Me.UbicEstadoGridColumn.Visible = True
        Me.UbicEstadoGridColumn.VisibleIndex = 12
        '
        'UbicMunicipioGridColumn
        '
        Me.UbicMunicipioGridColumn.Caption = "Municipio"
        Me.UbicMunicipioGridColumn.FieldName = "Municipio"
        Me.UbicMunicipioGridColumn.Name = "UbicMunicipioGridColumn"
        Me.UbicMunicipioGridColumn.Visible = True
        Me.UbicMunicipioGridColumn.VisibleIndex = 13
        '
        'UbicLocalidadGridColumn
        '
        Me.UbicLocalidadGridColumn.Caption = "Localidad"
        Me.UbicLocalidadGridColumn.FieldName = "Localidad"
        Me.UbicLocalidadGridColumn.Name = "UbicLocalidadGridColumn"
        Me.UbicLocalidadGridColumn.Visible = True
        Me.UbicLocalidadGridColumn.VisibleIndex = 14
        '
        'UbicColoniaGridColumn
        '
        Me.UbicColoniaGridColumn.Caption = "Colonia"
        Me.UbicColoniaGridColumn.FieldName = "Colonia"
        Me.UbicColoniaGridColumn.Name = "UbicColoniaGridColumn"
        Me.UbicColoniaGridColumn.Visible = True
        Me.UbicColoniaGridColumn.VisibleIndex = 15
        Me.UbicColoniaGridColumn.Width = 83
        '
        'UbicCodigoPostalGridColumn
        '
        Me.UbicCodigoPostalGridColumn.Caption = "Código Postal"
        Me.UbicCodigoPostalGridColumn.FieldName = "CodigoPostal"
        Me.UbicCodigoPostalGridColumn.Name = "UbicCodigoPostalGridColumn"
        Me.UbicCodigoPostalGridColumn.Visible = True
        Me.UbicCodigoPostalGridColumn.VisibleIndex = 16
        '
        'UbicCalleGridColumn
        '
        Me.UbicCalleGridColumn.Caption = "Calle"
        Me.UbicCalleGridColumn.FieldName = "Calle"
        Me.UbicCalleGridColumn.Name = "UbicCalleGridColumn"
        Me.UbicCalleGridColumn.Visible = True
        Me.UbicCalleGridColumn.VisibleIndex = 17
        Me.UbicCalleGridColumn.Width = 148
        '
        'UbicNumeroExteriorGridColumn
        '
        Me.UbicNumeroExteriorGridColumn.Caption = "No. Exterior"
        Me.UbicNumeroExteriorGridColumn.FieldName = "NumeroExterior"
        Me.UbicNumeroExteriorGridColumn.Name = "UbicNumeroExteriorGridColumn"
        Me.UbicNumeroExteriorGridColumn.Visible = True
        Me.UbicNumeroExteriorGridColumn.VisibleIndex = 18
        Me.UbicNumeroExteriorGridColumn.Width = 84
        '
        'UbicNumeroInteriorGridColumn
        '
        Me.UbicNumeroInteriorGridColumn.Caption = "No. Interior"
        Me.UbicNumeroInteriorGridColumn.FieldName = "NumeroInterior"
        Me.UbicNumeroInteriorGridColumn.Name = "UbicNumeroInteriorGridColumn"
        Me.UbicNumeroInteriorGridColumn.Visible = True
        Me.UbicNumeroInteriorGridColumn.VisibleIndex = 19
        '
        'UbicReferenciaGridColumn
        '
        Me.UbicReferenciaGridColumn.Caption = "Referencia"
        Me.UbicReferenciaGridColumn.FieldName = "Referencia"
        Me.UbicReferenciaGridColumn.Name = "UbicReferenciaGridColumn"
        Me.UbicReferenciaGridColumn.Visible = True
        Me.UbicReferenciaGridColumn.VisibleIndex = 20
        Me.UbicReferenciaGridColumn.Width = 180
        '
        'OperBorrarSimpleButton
        '
        Me.OperBorrarSimpleButton.ImageOptions.Image = CType(resources.GetObject("OperBorrarSimpleButton.ImageOptions.Image"), System.Drawing.Image)
        Me.OperBorrarSimpleButton.Location = New System.Drawing.Point(1217, 352)
        Me.OperBorrarSimpleButton.Name = "OperBorrarSimpleButton"
        Me.OperBorrarSimpleButton.Size = New System.Drawing.Size(65, 22)
        Me.OperBorrarSimpleButton.StyleController = Me.LayoutControl1
        Me.OperBorrarSimpleButton.TabIndex = 15
        Me.OperBorrarSimpleButton.Text = "Borrar"
        '
        'OperEditarSimpleButton
        '
        Me.OperEditarSimpleButton.ImageOptions.Image = CType(resources.GetObject("OperEditarSimpleButton.ImageOptions.Image"), System.Drawing.Image)
        Me.OperEditarSimpleButton.Location = New System.Drawing.Point(1217, 326)
        Me.OperEditarSimpleButton.Name = "OperEditarSimpleButton"
        Me.OperEditarSimpleButton.Size = New System.Drawing.Size(65, 22)
        Me.OperEditarSimpleButton.StyleController = Me.LayoutControl1
        Me.OperEditarSimpleButton.TabIndex = 14
        Me.OperEditarSimpleButton.Text = "Editar"
        '
        'OperAgregarSimpleButton
        '
        Me.OperAgregarSimpleButton.ImageOptions.Image = CType(resources.GetObject("OperAgregarSimpleButton.ImageOptions.Image"), System.Drawing.Image)
        Me.OperAgregarSimpleButton.Location = New System.Drawing.Point(1217, 300)
        Me.OperAgregarSimpleButton.Name = "OperAgregarSimpleButton"
        Me.OperAgregarSimpleButton.Size = New System.Drawing.Size(65, 22)
        Me.OperAgregarSimpleButton.StyleController = Me.LayoutControl1
        Me.OperAgregarSimpleButton.TabIndex = 13
        Me.OperAgregarSimpleButton.Text = "Agregar"
        '
        'OperadoresGridControl
        '
        Me.OperadoresGridControl.Location = New System.Drawing.Point(20, 300)
        Me.OperadoresGridControl.MainView = Me.OperadoresGridView
        Me.OperadoresGridControl.MenuManager = Me.RibbonControl
        Me.OperadoresGridControl.MinimumSize = New System.Drawing.Size(0, 200)
        Me.OperadoresGridControl.Name = "OperadoresGridControl"
        Me.OperadoresGridControl.Size = New System.Drawing.Size(1193, 449)
        Me.OperadoresGridControl.TabIndex = 9
        Me.OperadoresGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.OperadoresGridView})
        '
        'OperadoresGridView
        '
        Me.OperadoresGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.OperRFCGridColumn, Me.OperNombreGridColumn, Me.OperNumRegIdTribGridColumn, Me.OperResidenciaFiscalGridColumn, Me.OperNumLicenciaGridColumn, Me.OperPaisGridColumn, Me.OperEstadoGridColumn, Me.OperMunicipioGridColumn, Me.OperLocalidadGridColumn, Me.OperColoniaGridColumn, Me.OperCodigoPostalGridColumn, Me.OperCalleGridColumn, Me.OperNumExteriorGridColumn, Me.OperNumInteriorGridColumn, Me.OperReferenciaGridColumn})
        Me.OperadoresGridView.GridControl = Me.OperadoresGridControl
        Me.OperadoresGridView.Name = "OperadoresGridView"
        Me.OperadoresGridView.OptionsBehavior.Editable = False
        Me.OperadoresGridView.OptionsBehavior.[ReadOnly] = True
        Me.OperadoresGridView.OptionsView.ColumnAutoWidth = False
        Me.OperadoresGridView.OptionsView.ShowGroupPanel = False
        '
        'OperRFCGridColumn
        '
        Me.OperRFCGridColumn.Caption = "RFC"
        Me.OperRFCGridColumn.FieldName = "RFC"
        Me.OperRFCGridColumn.Name = "OperRFCGridColumn"
        Me.OperRFCGridColumn.Visible = True
        Me.OperRFCGridColumn.VisibleIndex = 0
        Me.OperRFCGridColumn.Width = 112
        '
        'OperNombreGridColumn
        '
        Me.OperNombreGridColumn.Caption = "Nombre"
        Me.OperNombreGridColumn.FieldName = "Nombre"
        Me.OperNombreGridColumn.Name = "OperNombreGridColumn"
        Me.OperNombreGridColumn.Visible = True
        Me.OperNombreGridColumn.VisibleIndex = 1
        Me.OperNombreGridColumn.Width = 133
        '
        'OperNumRegIdTribGridColumn
        '
        Me.OperNumRegIdTribGridColumn.Caption = "Núm. Reg. Id Trib."
        Me.OperNumRegIdTribGridColumn.FieldName = "NumRegIdTrib"
        Me.OperNumRegIdTribGridColumn.Name = "OperNumRegIdTribGridColumn"
        Me.OperNumRegIdTribGridColumn.Visible = True
        Me.OperNumRegIdTribGridColumn.VisibleIndex = 2
        Me.OperNumRegIdTribGridColumn.Width = 104
        '
        'OperResidenciaFiscalGridColumn
        '
        Me.OperResidenciaFiscalGridColumn.Caption = "Residencia Fiscal"
        Me.OperResidenciaFiscalGridColumn.FieldName = "ResidenciaFiscal"
        Me.OperResidenciaFiscalGridColumn.Name = "OperResidenciaFiscalGridColumn"
        Me.OperResidenciaFiscalGridColumn.Visible = True
        Me.OperResidenciaFiscalGridColumn.VisibleIndex = 3
        Me.OperResidenciaFiscalGridColumn.Width = 93
        '
        'OperNumLicenciaGridColumn
        '
        Me.OperNumLicenciaGridColumn.Caption = "No. Licencia"
        Me.OperNumLicenciaGridColumn.FieldName = "NumLicencia"
        Me.OperNumLicenciaGridColumn.Name = "OperNumLicenciaGridColumn"
        Me.OperNumLicenciaGridColumn.Visible = True
        Me.OperNumLicenciaGridColumn.VisibleIndex = 4
        Me.OperNumLicenciaGridColumn.Width = 98
        '
        'OperPaisGridColumn
        '
        Me.OperPaisGridColumn.Caption = "País"
        Me.OperPaisGridColumn.FieldName = "Pais"
        Me.OperPaisGridColumn.Name = "OperPaisGridColumn"
        Me.OperPaisGridColumn.Visible = True
        Me.OperPaisGridColumn.VisibleIndex = 5
        Me.OperPaisGridColumn.Width = 96
        '
        'OperEstadoGridColumn
        '
        Me.OperEstadoGridColumn.Caption = "Estado"
        Me.OperEstadoGridColumn.FieldName = "Estado"
        Me.OperEstadoGridColumn.Name = "OperEstadoGridColumn"
        Me.OperEstadoGridColumn.Visible = True
        Me.OperEstadoGridColumn.VisibleIndex = 6
        Me.OperEstadoGridColumn.Width = 94
        '
        'OperMunicipioGridColumn
        '
        Me.OperMunicipioGridColumn.Caption = "Municipio"
        Me.OperMunicipioGridColumn.FieldName = "Municipio"
        Me.OperMunicipioGridColumn.Name = "OperMunicipioGridColumn"
        Me.OperMunicipioGridColumn.Visible = True
        Me.OperMunicipioGridColumn.VisibleIndex = 7
        Me.OperMunicipioGridColumn.Width = 101
        '
        'OperLocalidadGridColumn
        '
        Me.OperLocalidadGridColumn.Caption = "Localidad"
        Me.OperLocalidadGridColumn.FieldName = "Localidad"
        Me.OperLocalidadGridColumn.Name = "OperLocalidadGridColumn"
        Me.OperLocalidadGridColumn.Visible = True
        Me.OperLocalidadGridColumn.VisibleIndex = 8
        Me.OperLocalidadGridColumn.Width = 106
        '
        'OperColoniaGridColumn
        '
        Me.OperColoniaGridColumn.Caption = "Colonia"
        Me.OperColoniaGridColumn.FieldName = "Colonia"
        Me.OperColoniaGridColumn.Name = "OperColoniaGridColumn"
        Me.OperColoniaGridColumn.Visible = True
        Me.OperColoniaGridColumn.VisibleIndex = 9
        Me.OperColoniaGridColumn.Width = 103
        '
        'OperCodigoPostalGridColumn
        '
        Me.OperCodigoPostalGridColumn.Caption = "Código Postal"
        Me.OperCodigoPostalGridColumn.FieldName = "CodigoPostal"
        Me.OperCodigoPostalGridColumn.Name = "OperCodigoPostalGridColumn"
        Me.OperCodigoPostalGridColumn.Visible = True
        Me.OperCodigoPostalGridColumn.VisibleIndex = 10
        Me.OperCodigoPostalGridColumn.Width = 96
        '
        'OperCalleGridColumn
        '
        Me.OperCalleGridColumn.Caption = "Calle"
        Me.OperCalleGridColumn.FieldName = "Calle"
        Me.OperCalleGridColumn.Name = "OperCalleGridColumn"
        Me.OperCalleGridColumn.Visible = True
        Me.OperCalleGridColumn.VisibleIndex = 11
        Me.OperCalleGridColumn.Width = 153
        '
        'OperNumExteriorGridColumn
        '
        Me.OperNumExteriorGridColumn.Caption = "No. Exterior"
        Me.OperNumExteriorGridColumn.FieldName = "NumeroExterior"
        Me.OperNumExteriorGridColumn.Name = "OperNumExteriorGridColumn"
        Me.OperNumExteriorGridColumn.Visible = True
        Me.OperNumExteriorGridColumn.VisibleIndex = 12
        '
        'OperNumInteriorGridColumn
        '
        Me.OperNumInteriorGridColumn.Caption = "No. Interior"
        Me.OperNumInteriorGridColumn.FieldName = "NumeroInterior"
        Me.OperNumInteriorGridColumn.Name = "OperNumInteriorGridColumn"
        Me.OperNumInteriorGridColumn.Visible = True
        Me.OperNumInteriorGridColumn.VisibleIndex = 13
        '
        'OperReferenciaGridColumn
        '
        Me.OperReferenciaGridColumn.Caption = "Referencia"
        Me.OperReferenciaGridColumn.FieldName = "Referencia"
        Me.OperReferenciaGridColumn.Name = "OperReferenciaGridColumn"
        Me.OperReferenciaGridColumn.Visible = True
        Me.OperReferenciaGridColumn.VisibleIndex = 14
        Me.OperReferenciaGridColumn.Width = 220
        '
        'CveTransporteButtonEdit
        '
        Me.CveTransporteButtonEdit.Location = New System.Drawing.Point(142, 250)
        Me.CveTransporteButtonEdit.MenuManager = Me.RibbonControl
        Me.CveTransporteButtonEdit.Name = "CveTransporteButtonEdit"
        Me.CveTransporteButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CveTransporteButtonEdit.Size = New System.Drawing.Size(121, 20)
        Me.CveTransporteButtonEdit.StyleController = Me.LayoutControl1
        Me.CveTransporteButtonEdit.TabIndex = 7
        '
        'ExpedidoEnButtonEdit
        '
        Me.ExpedidoEnButtonEdit.Location = New System.Drawing.Point(76, -526)
        Me.ExpedidoEnButtonEdit.MenuManager = Me.RibbonControl
        Me.ExpedidoEnButtonEdit.Name = "ExpedidoEnButtonEdit"
        Me.ExpedidoEnButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ExpedidoEnButtonEdit.Size = New System.Drawing.Size(613, 20)
        Me.ExpedidoEnButtonEdit.StyleController = Me.LayoutControl1
        Me.ExpedidoEnButtonEdit.TabIndex = 6
        '
        'RFCReceptorButtonEdit
        '
        Me.RFCReceptorButtonEdit.Location = New System.Drawing.Point(119, -457)
        Me.RFCReceptorButtonEdit.MenuManager = Me.RibbonControl
        Me.RFCReceptorButtonEdit.Name = "RFCReceptorButtonEdit"
        Me.RFCReceptorButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RFCReceptorButtonEdit.Size = New System.Drawing.Size(145, 20)
        Me.RFCReceptorButtonEdit.StyleController = Me.LayoutControl1
        Me.RFCReceptorButtonEdit.TabIndex = 5
        '
        'PropEditarSimpleButton
        '
        Me.PropEditarSimpleButton.ImageOptions.Image = CType(resources.GetObject("PropEditarSimpleButton.ImageOptions.Image"), System.Drawing.Image)
        Me.PropEditarSimpleButton.Location = New System.Drawing.Point(1217, 326)
        Me.PropEditarSimpleButton.Name = "PropEditarSimpleButton"
        Me.PropEditarSimpleButton.Size = New System.Drawing.Size(65, 22)
        Me.PropEditarSimpleButton.StyleController = Me.LayoutControl1
        Me.PropEditarSimpleButton.TabIndex = 14
        Me.PropEditarSimpleButton.Text = "Editar"
        '
        'PropBorrarSimpleButton
        '
        Me.PropBorrarSimpleButton.ImageOptions.Image = CType(resources.GetObject("PropBorrarSimpleButton.ImageOptions.Image"), System.Drawing.Image)
        Me.PropBorrarSimpleButton.Location = New System.Drawing.Point(1217, 352)
        Me.PropBorrarSimpleButton.Name = "PropBorrarSimpleButton"
        Me.PropBorrarSimpleButton.Size = New System.Drawing.Size(65, 22)
        Me.PropBorrarSimpleButton.StyleController = Me.LayoutControl1
        Me.PropBorrarSimpleButton.TabIndex = 15
        Me.PropBorrarSimpleButton.Text = "Borrar"
        '
        'PropAgregarSimpleButton
        '
        Me.PropAgregarSimpleButton.ImageOptions.Image = CType(resources.GetObject("PropAgregarSimpleButton.ImageOptions.Image"), System.Drawing.Image)
        Me.PropAgregarSimpleButton.Location = New System.Drawing.Point(1217, 300)
        Me.PropAgregarSimpleButton.Name = "PropAgregarSimpleButton"
        Me.PropAgregarSimpleButton.Size = New System.Drawing.Size(65, 22)
        Me.PropAgregarSimpleButton.StyleController = Me.LayoutControl1
        Me.PropAgregarSimpleButton.TabIndex = 13
        Me.PropAgregarSimpleButton.Text = "Agregar"
        '
        'ArreEditarSimpleButton
        '
        Me.ArreEditarSimpleButton.ImageOptions.Image = CType(resources.GetObject("ArreEditarSimpleButton.ImageOptions.Image"), System.Drawing.Image)
        Me.ArreEditarSimpleButton.Location = New System.Drawing.Point(1217, 326)
        Me.ArreEditarSimpleButton.Name = "ArreEditarSimpleButton"
        Me.ArreEditarSimpleButton.Size = New System.Drawing.Size(65, 22)
        Me.ArreEditarSimpleButton.StyleController = Me.LayoutControl1
        Me.ArreEditarSimpleButton.TabIndex = 14
        Me.ArreEditarSimpleButton.Text = "Editar"
        '
        'ArreBorrarSimpleButton
        '
        Me.ArreBorrarSimpleButton.ImageOptions.Image = CType(resources.GetObject("ArreBorrarSimpleButton.ImageOptions.Image"), System.Drawing.Image)
        Me.ArreBorrarSimpleButton.Location = New System.Drawing.Point(1217, 352)
        Me.ArreBorrarSimpleButton.Name = "ArreBorrarSimpleButton"
        Me.ArreBorrarSimpleButton.Size = New System.Drawing.Size(65, 22)
        Me.ArreBorrarSimpleButton.StyleController = Me.LayoutControl1
        Me.ArreBorrarSimpleButton.TabIndex = 15
        Me.ArreBorrarSimpleButton.Text = "Borrar"
        '
        'ArreAgregarSimpleButton
        '
        Me.ArreAgregarSimpleButton.ImageOptions.Image = CType(resources.GetObject("ArreAgregarSimpleButton.ImageOptions.Image"), System.Drawing.Image)
        Me.ArreAgregarSimpleButton.Location = New System.Drawing.Point(1217, 300)
        Me.ArreAgregarSimpleButton.Name = "ArreAgregarSimpleButton"
        Me.ArreAgregarSimpleButton.Size = New System.Drawing.Size(65, 22)
        Me.ArreAgregarSimpleButton.StyleController = Me.LayoutControl1
        Me.ArreAgregarSimpleButton.TabIndex = 13
        Me.ArreAgregarSimpleButton.Text = "Agregar"
        '
        'NotiEditarSimpleButton
        '
        Me.NotiEditarSimpleButton.ImageOptions.Image = CType(resources.GetObject("NotiEditarSimpleButton.ImageOptions.Image"), System.Drawing.Image)
        Me.NotiEditarSimpleButton.Location = New System.Drawing.Point(1217, 326)
        Me.NotiEditarSimpleButton.Name = "NotiEditarSimpleButton"
        Me.NotiEditarSimpleButton.Size = New System.Drawing.Size(65, 22)
        Me.NotiEditarSimpleButton.StyleController = Me.LayoutControl1
        Me.NotiEditarSimpleButton.TabIndex = 14
        Me.NotiEditarSimpleButton.Text = "Editar"
        '
        'NotiBorrarSimpleButton
        '
        Me.NotiBorrarSimpleButton.ImageOptions.Image = CType(resources.GetObject("NotiBorrarSimpleButton.ImageOptions.Image"), System.Drawing.Image)
        Me.NotiBorrarSimpleButton.Location = New System.Drawing.Point(1217, 352)
        Me.NotiBorrarSimpleButton.Name = "NotiBorrarSimpleButton"
        Me.NotiBorrarSimpleButton.Size = New System.Drawing.Size(65, 22)
        Me.NotiBorrarSimpleButton.StyleController = Me.LayoutControl1
        Me.NotiBorrarSimpleButton.TabIndex = 15
        Me.NotiBorrarSimpleButton.Text = "Borrar"
        '
        'NotiAgregarSimpleButton
        '
        Me.NotiAgregarSimpleButton.ImageOptions.Image = CType(resources.GetObject("NotiAgregarSimpleButton.ImageOptions.Image"), System.Drawing.Image)
        Me.NotiAgregarSimpleButton.Location = New System.Drawing.Point(1217, 300)
        Me.NotiAgregarSimpleButton.Name = "NotiAgregarSimpleButton"
        Me.NotiAgregarSimpleButton.Size = New System.Drawing.Size(65, 22)
        Me.NotiAgregarSimpleButton.StyleController = Me.LayoutControl1
        Me.NotiAgregarSimpleButton.TabIndex = 13
        Me.NotiAgregarSimpleButton.Text = "Agregar"
        '
        'UbicBorrarSimpleButton
        '
        Me.UbicBorrarSimpleButton.ImageOptions.Image = CType(resources.GetObject("UbicBorrarSimpleButton.ImageOptions.Image"), System.Drawing.Image)
        Me.UbicBorrarSimpleButton.Location = New System.Drawing.Point(1169, 363)
        Me.UbicBorrarSimpleButton.Name = "UbicBorrarSimpleButton"
    End Sub

End Class
End Namespace
