Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace Forms
Partial Public Class CartaPorteForm
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(CartaPorteForm))
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        CType(Me.EmptySpaceItem5, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ATFNombreAseguradoraLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup25, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem44, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ATFNumPolizaSeguroLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ATFLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TransporteMaritimoLayoutControlGroup, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TMPermisoSCTLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TMNombreAseguradoraLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TMNumPermisoSCTLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TMNumPolizaSeguroLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup20, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TMNumeroOMILayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TMTipoEmbarcacionLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TMAnioEmbarcacionLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TMMatriculaLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TMNombreEmbarcacionLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TMNumeroCertificadoITCLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TMEsloraLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TMMangaLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TMCaladoLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TMNacionalidadEmbarcacionLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TMUnidadesDeAqueoBrutoLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TMTipoCargaLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem20, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TMNombreAgenteNavieroLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TMLineaNavieraLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TMNumAutorizacionNavieroLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TMNumViajeLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TMNumConocEmbarcacionLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem18, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup21, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem83, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem84, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem85, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TransporteAereoLayoutControlGroup, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TAPermisoSCTLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TAMatriculaAeronaveLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TANombreAseguradoraLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TANumeroGuiaLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TANumPermisoSCTLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TANumPolizaSeguroLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup16, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TARFCTranLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TANombreTranLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TANumRegIdTribTranLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TAResidenciaFiscalTranLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem22, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem24, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem28, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TACodigoTransportistaLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup17, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TARFCEmbLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TANombreEmbLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TANumRegIdTribEmbLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem23, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem25, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem27, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TAResidenciaFiscalEmbLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem29, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem30, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem31, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TALugarContratoLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TransporteFerroviarioLayoutControlGroup, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TFTipoServicioLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TFConcecionarioLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TFNumPolizaSeguroLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem33, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem34, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem35, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TFNombreAseguradoraLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem36, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup18, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem90, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem92, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem93, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem94, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup19, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem91, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem95, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem96, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem97, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AutoTransporteFederalCheckLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TransporteMaritimoCheckLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TransporteAereoCheckLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TransporteFerroviarioCheckLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MercanciasLayoutControlGroup, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MercPesoBrutoTotalLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MercUnidadPesoLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MercNumTotalMercanciasLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MercCargoPorTasacionLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MercPesoNetoTotalLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup29, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UbicacionesLayoutControlGroup, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup4, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup22, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup23, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem89, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup24, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem131, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FiguraTransporteLayoutControlGroup, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OperadoresLayoutControlGroup, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup13, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem127, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup14, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup15, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClaveTransporteLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TransporteInternacionalLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EntradaSalidaLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ViaEntradaSalidaLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalDistanciaRecorridaLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem19, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup28, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CondicionesDePagoLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MetodoPagoLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FormaPagoLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MonedaLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumOrdenLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem41, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem43, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubtotalLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescuentoLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IVACalculadoLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalAPagarLayoutControlItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem132, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem135, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem134, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem133, ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationButtonImageOptions.Image = CType(resources.GetObject("RibbonControl.ApplicationButtonImageOptions.Image"), System.Drawing.Image)
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.GuardarBarButtonItem, Me.GuardarBorradorBarButtonItem})
        Me.RibbonControl.MaxItemId = 11
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.SearchEditItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.RibbonControl.SearchEditItem.EditWidth = 150
        Me.RibbonControl.SearchEditItem.Id = -5000
        Me.RibbonControl.SearchEditItem.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl.Size = New System.Drawing.Size(1319, 141)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.LayoutControl1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 141)
        Me.ClientPanel.Size = New System.Drawing.Size(1319, 602)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "exit_24_hot.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "user_32.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "win_32_hot.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "Help.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(4, "1412975925_Revert.png")
        '
        'TFCarrosContenedoresGridView
        '
        Me.TFCarrosContenedoresGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.TFTipoContenedorGridColumn, Me.TFPesoContenedorVacioGridColumn, Me.TFPesoNetoMercanciaGridColumn})
        Me.TFCarrosContenedoresGridView.GridControl = Me.TFCarrosGridControl
        Me.TFCarrosContenedoresGridView.Name = "TFCarrosContenedoresGridView"
        Me.TFCarrosContenedoresGridView.OptionsBehavior.Editable = False
        Me.TFCarrosContenedoresGridView.OptionsBehavior.[ReadOnly] = True
        Me.TFCarrosContenedoresGridView.OptionsView.ColumnAutoWidth = False
        Me.TFCarrosContenedoresGridView.OptionsView.ShowGroupPanel = False
        '
        'TFTipoContenedorGridColumn
        '
        Me.TFTipoContenedorGridColumn.Caption = "Tipo Contenedor"
        Me.TFTipoContenedorGridColumn.FieldName = "TipoContenedor"
        Me.TFTipoContenedorGridColumn.Name = "TFTipoContenedorGridColumn"
        Me.TFTipoContenedorGridColumn.Visible = True
        Me.TFTipoContenedorGridColumn.VisibleIndex = 0
        Me.TFTipoContenedorGridColumn.Width = 125
        '
        'TFPesoContenedorVacioGridColumn
        '
        Me.TFPesoContenedorVacioGridColumn.Caption = "Peso Contenedor Vacío"
        Me.TFPesoContenedorVacioGridColumn.FieldName = "PesoContenedorVacio"
        Me.TFPesoContenedorVacioGridColumn.Name = "TFPesoContenedorVacioGridColumn"
        Me.TFPesoContenedorVacioGridColumn.Visible = True
        Me.TFPesoContenedorVacioGridColumn.VisibleIndex = 1
        Me.TFPesoContenedorVacioGridColumn.Width = 131
        '
        'TFPesoNetoMercanciaGridColumn
        '
        Me.TFPesoNetoMercanciaGridColumn.Caption = "Peso Neto Mercancía"
        Me.TFPesoNetoMercanciaGridColumn.FieldName = "PesoNetoMercancia"
        Me.TFPesoNetoMercanciaGridColumn.Name = "TFPesoNetoMercanciaGridColumn"
        Me.TFPesoNetoMercanciaGridColumn.Visible = True
        Me.TFPesoNetoMercanciaGridColumn.VisibleIndex = 2
        Me.TFPesoNetoMercanciaGridColumn.Width = 136
        '
        'TFCarrosGridControl
        '
        GridLevelNode1.LevelTemplate = Me.TFCarrosContenedoresGridView
        GridLevelNode1.RelationName = "Contenedores"
        Me.TFCarrosGridControl.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.TFCarrosGridControl.Location = New System.Drawing.Point(639, 420)
        Me.TFCarrosGridControl.MainView = Me.TFCarrosGridView
        Me.TFCarrosGridControl.MenuManager = Me.RibbonControl
        Me.TFCarrosGridControl.MinimumSize = New System.Drawing.Size(0, 200)
        Me.TFCarrosGridControl.Name = "TFCarrosGridControl"
        Me.TFCarrosGridControl.Size = New System.Drawing.Size(571, 326)
        Me.TFCarrosGridControl.TabIndex = 75
        Me.TFCarrosGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TFCarrosGridView, Me.TFCarrosContenedoresGridView})
        '
        'TFCarrosGridView
        '
        Me.TFCarrosGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.TFTipoCarroGridColumn, Me.TFMatriculaCarroGridColumn, Me.TFGuiaCarroGridColumn, Me.TFToneladasNetasCarroGridColumn})
        Me.TFCarrosGridView.GridControl = Me.TFCarrosGridControl
        Me.TFCarrosGridView.Name = "TFCarrosGridView"
        Me.TFCarrosGridView.OptionsBehavior.Editable = False
        Me.TFCarrosGridView.OptionsBehavior.[ReadOnly] = True
        Me.TFCarrosGridView.OptionsView.ColumnAutoWidth = False
        Me.TFCarrosGridView.OptionsView.ShowGroupPanel = False
        '
        'TFTipoCarroGridColumn
        '
        Me.TFTipoCarroGridColumn.Caption = "Tipo Carro"
        Me.TFTipoCarroGridColumn.FieldName = "TipoCarro"
        Me.TFTipoCarroGridColumn.Name = "TFTipoCarroGridColumn"
        Me.TFTipoCarroGridColumn.Visible = True
        Me.TFTipoCarroGridColumn.VisibleIndex = 0
        Me.TFTipoCarroGridColumn.Width = 105
        '
        'TFMatriculaCarroGridColumn
        '
        Me.TFMatriculaCarroGridColumn.Caption = "Matricula"
        Me.TFMatriculaCarroGridColumn.FieldName = "MatriculaCarro"
        Me.TFMatriculaCarroGridColumn.Name = "TFMatriculaCarroGridColumn"
        Me.TFMatriculaCarroGridColumn.Visible = True
        Me.TFMatriculaCarroGridColumn.VisibleIndex = 1
        Me.TFMatriculaCarroGridColumn.Width = 106
        '
        'TFGuiaCarroGridColumn
        '
        Me.TFGuiaCarroGridColumn.Caption = "Guía"
        Me.TFGuiaCarroGridColumn.FieldName = "GuiaCarro"
        Me.TFGuiaCarroGridColumn.Name = "TFGuiaCarroGridColumn"
        Me.TFGuiaCarroGridColumn.Visible = True
        Me.TFGuiaCarroGridColumn.VisibleIndex = 2
        Me.TFGuiaCarroGridColumn.Width = 121
        '
        'TFToneladasNetasCarroGridColumn
        '
        Me.TFToneladasNetasCarroGridColumn.Caption = "Toneladas Netas"
        Me.TFToneladasNetasCarroGridColumn.FieldName = "ToneladasNetasCarro"
        Me.TFToneladasNetasCarroGridColumn.Name = "TFToneladasNetasCarroGridColumn"
        Me.TFToneladasNetasCarroGridColumn.Visible = True
        Me.TFToneladasNetasCarroGridColumn.VisibleIndex = 3
        Me.TFToneladasNetasCarroGridColumn.Width = 113
        '
        'CantidadTransportaGridView
        '
        Me.CantidadTransportaGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.CanTrCantidadGridColumn, Me.CanTrIDOrigenGridColumn, Me.CanTrIDDestinoGridColumn, Me.CanTrCveTransporteGridColumn})
        Me.CantidadTransportaGridView.GridControl = Me.MercanciasGridControl
        Me.CantidadTransportaGridView.Name = "CantidadTransportaGridView"
        Me.CantidadTransportaGridView.OptionsView.ColumnAutoWidth = False
        Me.CantidadTransportaGridView.OptionsView.ShowGroupPanel = False
        '
        'CanTrCantidadGridColumn
        '
        Me.CanTrCantidadGridColumn.Caption = "Cantidad"
        Me.CanTrCantidadGridColumn.FieldName = "Cantidad"
        Me.CanTrCantidadGridColumn.Name = "CanTrCantidadGridColumn"
        Me.CanTrCantidadGridColumn.Visible = True
        Me.CanTrCantidadGridColumn.VisibleIndex = 0
        '
        'CanTrIDOrigenGridColumn
        '
        Me.CanTrIDOrigenGridColumn.Caption = "ID Origen"
        Me.CanTrIDOrigenGridColumn.FieldName = "IDOrigen"
        Me.CanTrIDOrigenGridColumn.Name = "CanTrIDOrigenGridColumn"
        Me.CanTrIDOrigenGridColumn.Visible = True
        Me.CanTrIDOrigenGridColumn.VisibleIndex = 1
        '
        'CanTrIDDestinoGridColumn
        '
        Me.CanTrIDDestinoGridColumn.Caption = "ID Destino"
        Me.CanTrIDDestinoGridColumn.FieldName = "IDDestino"
        Me.CanTrIDDestinoGridColumn.Name = "CanTrIDDestinoGridColumn"
        Me.CanTrIDDestinoGridColumn.Visible = True
        Me.CanTrIDDestinoGridColumn.VisibleIndex = 2
        '
        'CanTrCveTransporteGridColumn
        '
        Me.CanTrCveTransporteGridColumn.Caption = "Clave Transporte"
        Me.CanTrCveTransporteGridColumn.FieldName = "CveTransporte"
        Me.CanTrCveTransporteGridColumn.Name = "CanTrCveTransporteGridColumn"
        Me.CanTrCveTransporteGridColumn.Visible = True
        Me.CanTrCveTransporteGridColumn.VisibleIndex = 3
        '
        'MercanciasGridControl
        '
        GridLevelNode2.LevelTemplate = Me.CantidadTransportaGridView
        GridLevelNode2.RelationName = "Cantidad Transportada"
        Me.MercanciasGridControl.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode2})
        Me.MercanciasGridControl.Location = New System.Drawing.Point(20, 299)
        Me.MercanciasGridControl.MainView = Me.MercanciasGridView
        Me.MercanciasGridControl.MenuManager = Me.RibbonControl
        Me.MercanciasGridControl.MinimumSize = New System.Drawing.Size(0, 200)
        Me.MercanciasGridControl.Name = "MercanciasGridControl"
        Me.MercanciasGridControl.Size = New System.Drawing.Size(1193, 450)
        Me.MercanciasGridControl.TabIndex = 113
        Me.MercanciasGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MercanciasGridView, Me.CantidadTransportaGridView})
        '
        'MercanciasGridView
        '
        Me.MercanciasGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.MercBienesTranspGridColumn, Me.MercClaveSTCCGridColumn, Me.MercDescripcionGridColumn, Me.MercCantidadGridColumn, Me.MercClaveUnidadGridColumn, Me.MercUnidadGridColumn, Me.MercDimensionesGridColumn, Me.MercMaterialPeligrosoGridColumn, Me.MercCveMaterialPeligrosoGridColumn, Me.MercEmbalajeGridColumn, Me.MercDescripEmbalajeGridColumn, Me.MercPesoEnKgGridColumn, Me.MercValorMercanciaGridColumn, Me.MercMonedaGridColumn, Me.MercFraccionArancelariaGridColumn, Me.MercUUIDComercioExtGridColumn, Me.MercUnidadPesoGridColumn, Me.MercPesoBrutoGridColumn, Me.MercPesoNetoGridColumn, Me.MercPesoTaraGridColumn, Me.MercNumPiezasGridColumn})
        Me.MercanciasGridView.GridControl = Me.MercanciasGridControl
        Me.MercanciasGridView.Name = "MercanciasGridView"
        Me.MercanciasGridView.OptionsBehavior.Editable = False
        Me.MercanciasGridView.OptionsBehavior.[ReadOnly] = True
        Me.MercanciasGridView.OptionsView.ColumnAutoWidth = False
        Me.MercanciasGridView.OptionsView.ShowGroupPanel = False
        Me.MercanciasGridView.ViewCaption = "Mercancías"
        '
        'MercBienesTranspGridColumn
        '
        Me.MercBienesTranspGridColumn.Caption = "Bienes Transportados"
        Me.MercBienesTranspGridColumn.FieldName = "BienesTransp"
        Me.MercBienesTranspGridColumn.Name = "MercBienesTranspGridColumn"
        Me.MercBienesTranspGridColumn.Visible = True
        Me.MercBienesTranspGridColumn.VisibleIndex = 0
        '
        'MercClaveSTCCGridColumn
        '
        Me.MercClaveSTCCGridColumn.Caption = "Clave STCC"
        Me.MercClaveSTCCGridColumn.FieldName = "ClaveSTCC"
        Me.MercClaveSTCCGridColumn.Name = "MercClaveSTCCGridColumn"
        Me.MercClaveSTCCGridColumn.Visible = True
        Me.MercClaveSTCCGridColumn.VisibleIndex = 1
        '
        'MercDescripcionGridColumn
        '
        Me.MercDescripcionGridColumn.Caption = "Descripción"
        Me.MercDescripcionGridColumn.FieldName = "Descripcion"
        Me.MercDescripcionGridColumn.Name = "MercDescripcionGridColumn"
        Me.MercDescripcionGridColumn.Visible = True
        Me.MercDescripcionGridColumn.VisibleIndex = 2
        '
        'MercCantidadGridColumn
        '
        Me.MercCantidadGridColumn.Caption = "Cantidad"
        Me.MercCantidadGridColumn.FieldName = "Cantidad"
        Me.MercCantidadGridColumn.Name = "MercCantidadGridColumn"
        Me.MercCantidadGridColumn.Visible = True
        Me.MercCantidadGridColumn.VisibleIndex = 3
        '
        'MercClaveUnidadGridColumn
        '
        Me.MercClaveUnidadGridColumn.Caption = "Clave Unidad"
        Me.MercClaveUnidadGridColumn.FieldName = "ClaveUnidad"
        Me.MercClaveUnidadGridColumn.Name = "MercClaveUnidadGridColumn"
        Me.MercClaveUnidadGridColumn.Visible = True
        Me.MercClaveUnidadGridColumn.VisibleIndex = 4
        '
        'MercUnidadGridColumn
        '
        Me.MercUnidadGridColumn.Caption = "Unidad"
        Me.MercUnidadGridColumn.FieldName = "Unidad"
        Me.MercUnidadGridColumn.Name = "MercUnidadGridColumn"
        Me.MercUnidadGridColumn.Visible = True
        Me.MercUnidadGridColumn.VisibleIndex = 5
        '
        'MercDimensionesGridColumn
        '
        Me.MercDimensionesGridColumn.Caption = "Dimensiones"
        Me.MercDimensionesGridColumn.FieldName = "Dimensiones"
        Me.MercDimensionesGridColumn.Name = "MercDimensionesGridColumn"
        Me.MercDimensionesGridColumn.Visible = True
        Me.MercDimensionesGridColumn.VisibleIndex = 6
        '
        'MercMaterialPeligrosoGridColumn
        '
        Me.MercMaterialPeligrosoGridColumn.Caption = "Material Peligroso"
        Me.MercMaterialPeligrosoGridColumn.FieldName = "MaterialPeligroso"
        Me.MercMaterialPeligrosoGridColumn.Name = "MercMaterialPeligrosoGridColumn"
        Me.MercMaterialPeligrosoGridColumn.Visible = True
        Me.MercMaterialPeligrosoGridColumn.VisibleIndex = 7
        '
        'MercCveMaterialPeligrosoGridColumn
        '
        Me.MercCveMaterialPeligrosoGridColumn.Caption = "Clave Material Peligroso"
        Me.MercCveMaterialPeligrosoGridColumn.FieldName = "CveMaterialPeligroso"
        Me.MercCveMaterialPeligrosoGridColumn.Name = "MercCveMaterialPeligrosoGridColumn"
        Me.MercCveMaterialPeligrosoGridColumn.Visible = True
        Me.MercCveMaterialPeligrosoGridColumn.VisibleIndex = 8
        '
        'MercEmbalajeGridColumn
        '
        Me.MercEmbalajeGridColumn.Caption = "Embalaje"
        Me.MercEmbalajeGridColumn.FieldName = "Embalaje"
        Me.MercEmbalajeGridColumn.Name = "MercEmbalajeGridColumn"
        Me.MercEmbalajeGridColumn.Visible = True
        Me.MercEmbalajeGridColumn.VisibleIndex = 9
        '
        'MercDescripEmbalajeGridColumn
        '
        Me.MercDescripEmbalajeGridColumn.Caption = "Decripción Embalaje"
        Me.MercDescripEmbalajeGridColumn.FieldName = "DescripcionEmbalaje"
        Me.MercDescripEmbalajeGridColumn.Name = "MercDescripEmbalajeGridColumn"
        Me.MercDescripEmbalajeGridColumn.Visible = True
        Me.MercDescripEmbalajeGridColumn.VisibleIndex = 10
        '
        'MercPesoEnKgGridColumn
        '
        Me.MercPesoEnKgGridColumn.Caption = "Peso en Kg"
        Me.MercPesoEnKgGridColumn.FieldName = "PesoEnKg"
        Me.MercPesoEnKgGridColumn.Name = "MercPesoEnKgGridColumn"
        Me.MercPesoEnKgGridColumn.Visible = True
        Me.MercPesoEnKgGridColumn.VisibleIndex = 11
        '
        'MercValorMercanciaGridColumn
        '
        Me.MercValorMercanciaGridColumn.Caption = "Valor Mercancía"
        Me.MercValorMercanciaGridColumn.FieldName = "ValorMercancia"
        Me.MercValorMercanciaGridColumn.Name = "MercValorMercanciaGridColumn"
        Me.MercValorMercanciaGridColumn.Visible = True
        Me.MercValorMercanciaGridColumn.VisibleIndex = 12
        '
        'MercMonedaGridColumn
        '
        Me.MercMonedaGridColumn.Caption = "Moneda"
        Me.MercMonedaGridColumn.FieldName = "Moneda"
        Me.MercMonedaGridColumn.Name = "MercMonedaGridColumn"
        Me.MercMonedaGridColumn.Visible = True
        Me.MercMonedaGridColumn.VisibleIndex = 13
        '
        'MercFraccionArancelariaGridColumn
        '
        Me.MercFraccionArancelariaGridColumn.Caption = "Fracción Arancelaria"
        Me.MercFraccionArancelariaGridColumn.FieldName = "FraccionArancelaria"
        Me.MercFraccionArancelariaGridColumn.Name = "MercFraccionArancelariaGridColumn"
        Me.MercFraccionArancelariaGridColumn.Visible = True
        Me.MercFraccionArancelariaGridColumn.VisibleIndex = 14
        '
        'MercUUIDComercioExtGridColumn
        '
        Me.MercUUIDComercioExtGridColumn.Caption = "UUID Comercio Ext."
        Me.MercUUIDComercioExtGridColumn.FieldName = "UUIDComercioExterior"
        Me.MercUUIDComercioExtGridColumn.Name = "MercUUIDComercioExtGridColumn"
        Me.MercUUIDComercioExtGridColumn.Visible = True
        Me.MercUUIDComercioExtGridColumn.VisibleIndex = 15
        '
        'MercUnidadPesoGridColumn
        '
        Me.MercUnidadPesoGridColumn.Caption = "Unidad Peso"
        Me.MercUnidadPesoGridColumn.FieldName = "DetUnidadPeso"
        Me.MercUnidadPesoGridColumn.Name = "MercUnidadPesoGridColumn"
        Me.MercUnidadPesoGridColumn.Visible = True
        Me.MercUnidadPesoGridColumn.VisibleIndex = 16
        '
        'MercPesoBrutoGridColumn
        '
        Me.MercPesoBrutoGridColumn.Caption = "Peso Bruto"
        Me.MercPesoBrutoGridColumn.FieldName = "DetPesoBruto"
        Me.MercPesoBrutoGridColumn.Name = "MercPesoBrutoGridColumn"
        Me.MercPesoBrutoGridColumn.Visible = True
        Me.MercPesoBrutoGridColumn.VisibleIndex = 17
        '
        'MercPesoNetoGridColumn
        '
        Me.MercPesoNetoGridColumn.Caption = "Peso Neto"
        Me.MercPesoNetoGridColumn.FieldName = "DetPesoNeto"
        Me.MercPesoNetoGridColumn.Name = "MercPesoNetoGridColumn"
        Me.MercPesoNetoGridColumn.Visible = True
        Me.MercPesoNetoGridColumn.VisibleIndex = 18
        '
        'MercPesoTaraGridColumn
        '
        Me.MercPesoTaraGridColumn.Caption = "Peso Tara"
        Me.MercPesoTaraGridColumn.FieldName = "DetPesoTara"
        Me.MercPesoTaraGridColumn.Name = "MercPesoTaraGridColumn"
        Me.MercPesoTaraGridColumn.Visible = True
        Me.MercPesoTaraGridColumn.VisibleIndex = 19
        '
        'MercNumPiezasGridColumn
        '
        Me.MercNumPiezasGridColumn.Caption = "Núm. Piezas"
        Me.MercNumPiezasGridColumn.FieldName = "DetNumPiezas"
        Me.MercNumPiezasGridColumn.Name = "MercNumPiezasGridColumn"
        Me.MercNumPiezasGridColumn.Visible = True
        Me.MercNumPiezasGridColumn.VisibleIndex = 20
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.ATFNumPolizaSeguroTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ConceptosGridControl)
        Me.LayoutControl1.Controls.Add(Me.NotificadosGridControl)
        Me.LayoutControl1.Controls.Add(Me.ArrendatariosGridControl)
        Me.LayoutControl1.Controls.Add(Me.PropietariosGridControl)
        Me.LayoutControl1.Controls.Add(Me.MercanciasGridControl)
        Me.LayoutControl1.Controls.Add(Me.NumRegIdTribTextEdit)
        Me.LayoutControl1.Controls.Add(Me.NumOrdenTextEdit)
        Me.LayoutControl1.Controls.Add(Me.CondPagoTextEdit)
        Me.LayoutControl1.Controls.Add(Me.CorreoTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ReferenciaTextEdit)
        Me.LayoutControl1.Controls.Add(Me.NumInteriorTextEdit)
        Me.LayoutControl1.Controls.Add(Me.NumExteriorTextEdit)
        Me.LayoutControl1.Controls.Add(Me.CalleTextEdit)
        Me.LayoutControl1.Controls.Add(Me.RazonSocialTextEdit)
        Me.LayoutControl1.Controls.Add(Me.NombreComercialTextEdit)
        Me.LayoutControl1.Controls.Add(Me.TotalDIstanciaRecorridaSpinEdit)
        Me.LayoutControl1.Controls.Add(Me.ViaEntradaSalidaButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.EntradaSalidaComboBoxEdit)
        Me.LayoutControl1.Controls.Add(Me.TranspInternacionalCheckEdit)
        Me.LayoutControl1.Controls.Add(Me.CtrL_UbicacionDestino)
        Me.LayoutControl1.Controls.Add(Me.CtrL_UbicacionOrigen)
        Me.LayoutControl1.Controls.Add(Me.TFCarrosGridControl)
        Me.LayoutControl1.Controls.Add(Me.TFDerechosDePasoGridControl)
        Me.LayoutControl1.Controls.Add(Me.TFConcecionarioButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.TFNumPolizaSeguroTextEdit)
        Me.LayoutControl1.Controls.Add(Me.TFNombreAseguradoraTextEdit)
        Me.LayoutControl1.Controls.Add(Me.TFTipoDeServicioButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.TAResidenciaFiscalEmbarcadorButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.TANumRegTribEmbarcadorTextEdit)
        Me.LayoutControl1.Controls.Add(Me.TANombreEmbarcadorTextEdit)
        Me.LayoutControl1.Controls.Add(Me.TARFCEmbarcadorButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.TAResidenciaFiscalTransportistaButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.TACodigoTransportistaButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.TANumRegTribTransportistaTextEdit)
        Me.LayoutControl1.Controls.Add(Me.TANombreTransportistaTextEdit)
        Me.LayoutControl1.Controls.Add(Me.TARFCTransportistaButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.TALugarContratoTextEdit)
        Me.LayoutControl1.Controls.Add(Me.TANumeroGuiaTextEdit)
        Me.LayoutControl1.Controls.Add(Me.TANumPolizaSeguroTextEdit)
        Me.LayoutControl1.Controls.Add(Me.TANombreAseguradoraTextEdit)
        Me.LayoutControl1.Controls.Add(Me.TAMatriculaAeronaveTextEdit)
        Me.LayoutControl1.Controls.Add(Me.TANumPermisoSCTTextEdit)
        Me.LayoutControl1.Controls.Add(Me.TAPermisoSCTButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.MercPesoNetoTotalSpinEdit)
        Me.LayoutControl1.Controls.Add(Me.TMNumConocimientoEmbarcacionTextEdit)
        Me.LayoutControl1.Controls.Add(Me.TMNumViajeTextEdit)
        Me.LayoutControl1.Controls.Add(Me.TMNumAutorizacionNavieroButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.TMNombreAgenteNavieroTextEdit)
        Me.LayoutControl1.Controls.Add(Me.TMLineaNavieraTextEdit)
        Me.LayoutControl1.Controls.Add(Me.TMCaladoSpinEdit)
        Me.LayoutControl1.Controls.Add(Me.TMMangaSpinEdit)
        Me.LayoutControl1.Controls.Add(Me.TMEsloraSpinEdit)
        Me.LayoutControl1.Controls.Add(Me.TMNumCertificadoITCTextEdit)
        Me.LayoutControl1.Controls.Add(Me.TMTipoCargaButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.TMUnidadesDeArqueoBrutoSpinEdit)
        Me.LayoutControl1.Controls.Add(Me.TMNacionalidadEmbarcacionButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.TMNombreEmbarcacionTextEdit)
        Me.LayoutControl1.Controls.Add(Me.TMAnioEmbarcacionSpinEdit)
        Me.LayoutControl1.Controls.Add(Me.TMNumeroOMITextEdit)
        Me.LayoutControl1.Controls.Add(Me.TMMatriculaTextEdit)
        Me.LayoutControl1.Controls.Add(Me.TMTipoEmbarcacionButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.TMNumPolizaSeguroTextEdit)
        Me.LayoutControl1.Controls.Add(Me.TMNombreAseguradoraTextEdit)
        Me.LayoutControl1.Controls.Add(Me.TMNumPermisoSCTTextEdit)
        Me.LayoutControl1.Controls.Add(Me.TMPermisoSCTButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.TMContenedoresGridControl)
        Me.LayoutControl1.Controls.Add(Me.ATFRemolquesGridControl)
        Me.LayoutControl1.Controls.Add(Me.ATFAnioModeloSpinEdit)
        Me.LayoutControl1.Controls.Add(Me.ATFPlacaVMTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ATFConfigVehicularButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.ATFNombreAsegTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ATFNumPermSCTTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ATFPermSCTButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.MercUnidadPesoButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.UbicacionesGridControl)
        Me.LayoutControl1.Controls.Add(Me.OperBorrarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.OperEditarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.OperAgregarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.OperadoresGridControl)
        Me.LayoutControl1.Controls.Add(Me.CveTransporteButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.ExpedidoEnButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.RFCReceptorButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.PropEditarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.PropBorrarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.PropAgregarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.ArreEditarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.ArreBorrarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.ArreAgregarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.NotiEditarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.NotiBorrarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.NotiAgregarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.UbicBorrarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.UbicEditarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.UbicAgregarOrigenSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.MercBorrarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.MercEditarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.MercAgregarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.ATFRemolquesBorrarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.ATFRemolquesEditarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.ATFRemolquesAgregarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.MercNumTotalMercanciaSpinEdit)
        Me.LayoutControl1.Controls.Add(Me.MercPesoBrutoTotalSpinEdit)
        Me.LayoutControl1.Controls.Add(Me.MercCargoPorTasacionSpinEdit)
        Me.LayoutControl1.Controls.Add(Me.TMContenedoresAgregarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.TMContenedoresEditarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.TMContenedoresBorrarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.TFDerPasoAgregarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.TFDerPasoEditarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.TFDerPasoBorrarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.TFCarrosAgregarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.TFCarrosEditarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.TFCarrosBorrarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.AutotransporteFederalCheckEdit)
        Me.LayoutControl1.Controls.Add(Me.TransporteMaritimoCheckEdit)
        Me.LayoutControl1.Controls.Add(Me.TransporteAereoCheckEdit)
        Me.LayoutControl1.Controls.Add(Me.TransporteFerroviarioCheckEdit)
        Me.LayoutControl1.Controls.Add(Me.UbicAgregarDestinoSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.PaisButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.CodigoPostalButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.EstadoButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.MunicipioButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.LocalidadButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.ColoniaButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.MetodoPagoButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.FormaPagoButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.UsoCFDIButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.MonedaButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.ConcBorrarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.ConcEditarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.ConcAgregarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.SubtotalTextEdit)
        Me.LayoutControl1.Controls.Add(Me.DescuentoTextEdit)
        Me.LayoutControl1.Controls.Add(Me.IVACalculadoTextEdit)
        Me.LayoutControl1.Controls.Add(Me.TotalAPagarTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ResidenciaFiscalButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.ATFButtonEdit)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(852, 212, 650, 400))
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(1319, 602)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'ATFNumPolizaSeguroTextEdit
        '
        Me.ATFNumPolizaSeguroTextEdit.Location = New System.Drawing.Point(145, 348)
        Me.ATFNumPolizaSeguroTextEdit.MenuManager = Me.RibbonControl
        Me.ATFNumPolizaSeguroTextEdit.Name = "ATFNumPolizaSeguroTextEdit"
        Me.ATFNumPolizaSeguroTextEdit.Size = New System.Drawing.Size(151, 20)
        Me.ATFNumPolizaSeguroTextEdit.StyleController = Me.LayoutControl1
        Me.ATFNumPolizaSeguroTextEdit.TabIndex = 123
        '
        'ConceptosGridControl
        '
        Me.ConceptosGridControl.Location = New System.Drawing.Point(5, -50)
        Me.ConceptosGridControl.MainView = Me.ConceptosGridView
        Me.ConceptosGridControl.MenuManager = Me.RibbonControl
        Me.ConceptosGridControl.MinimumSize = New System.Drawing.Size(0, 200)
        Me.ConceptosGridControl.Name = "ConceptosGridControl"
        Me.ConceptosGridControl.Size = New System.Drawing.Size(1223, 200)
        Me.ConceptosGridControl.TabIndex = 122
        Me.ConceptosGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ConceptosGridView})
        '
        'ConceptosGridView
        '
        Me.ConceptosGridView.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ConceptosGridView.Appearance.FooterPanel.Options.UseFont = True
        Me.ConceptosGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ConcClaveProductoGridColumn, Me.ConcClaveProdServGridColumn, Me.ConcCantidadGridColumn, Me.ConcClaveUnidadGridColumn, Me.ConcMedidaGridColumn, Me.ConcDescripcionGridColumn, Me.ConcValorUnitarioGridColumn, Me.ConcDescuentoGridColumn, Me.ConcIVAPorcientoGridColumn, Me.ConcIVAImporteGridColumn, Me.ConcImporteGridColumn})
        Me.ConceptosGridView.GridControl = Me.ConceptosGridControl
        Me.ConceptosGridView.Name = "ConceptosGridView"
        Me.ConceptosGridView.OptionsBehavior.Editable = False
        Me.ConceptosGridView.OptionsBehavior.[ReadOnly] = True
        Me.ConceptosGridView.OptionsView.ShowFooter = True
        Me.ConceptosGridView.OptionsView.ShowGroupPanel = False
        '
        'ConcClaveProductoGridColumn
        '
        Me.ConcClaveProductoGridColumn.Caption = "Clave de Producto"
        Me.ConcClaveProductoGridColumn.FieldName = "Identificacion"
        Me.ConcClaveProductoGridColumn.Name = "ConcClaveProductoGridColumn"
        Me.ConcClaveProductoGridColumn.Visible = True
        Me.ConcClaveProductoGridColumn.VisibleIndex = 0
        Me.ConcClaveProductoGridColumn.Width = 106
        '
        'ConcClaveProdServGridColumn
        '
        Me.ConcClaveProdServGridColumn.Caption = "Clave Prod/Serv"
        Me.ConcClaveProdServGridColumn.FieldName = "ClaveProdServ"
        Me.ConcClaveProdServGridColumn.Name = "ConcClaveProdServGridColumn"
        Me.ConcClaveProdServGridColumn.Visible = True
        Me.ConcClaveProdServGridColumn.VisibleIndex = 1
    End Sub
End Class
End Namespace
