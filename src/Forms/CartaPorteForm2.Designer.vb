Namespace Forms
Partial Class CartaPorteForm2
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CartaPorteForm2))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.BorrarSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EditarSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ClaveUnidadButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.DimensionesTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.UnidadTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CantidadSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.AgregarSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CantidadTransportaGridControl = New DevExpress.XtraGrid.GridControl()
        Me.CantidadTransportaGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.IDOrigenGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IDDestinoGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CantidadGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CveTransporteGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NumPiezasSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.PesoTaraSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.PesoNetoSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.PesoBrutoSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.UnidadPesoButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.UUIDComercioExtTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FraccionArancelariaButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.MonedaButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.ValorMercanciaSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.PesoEnKgSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.DescripcionEmbalajeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EmbalajeButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.ClaveMaterialPeligrosoButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.MaterialPeligrosoCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.DescripcionTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ClaveSTCCButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.BienesTransportadosButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DetallesLayoutControlGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.UnidadPesoLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PesoBrutoLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PesoNetoLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PesoTaraLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NumPiezasLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.MaterialPeligrosoLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ClaveMaterialPeligrosoLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmbalajeLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DescripcionEmbalajeLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ComercioExteriorLayoutControlGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.FraccionArancelariaLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.UUIDComercioExtLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.CantidadLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BienesTranspLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DescripcionLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ClaveUnidadLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.UnidadLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ClaveSTCCLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PesoEnKgLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ValorMercanciaLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.MonedaLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DimensionesLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.AceptarBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.ClaveUnidadButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DimensionesTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnidadTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CantidadSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CantidadTransportaGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CantidadTransportaGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumPiezasSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PesoTaraSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PesoNetoSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PesoBrutoSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnidadPesoButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UUIDComercioExtTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FraccionArancelariaButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MonedaButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValorMercanciaSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PesoEnKgSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescripcionEmbalajeTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmbalajeButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClaveMaterialPeligrosoButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaterialPeligrosoCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescripcionTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClaveSTCCButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BienesTransportadosButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetallesLayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnidadPesoLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PesoBrutoLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PesoNetoLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PesoTaraLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumPiezasLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaterialPeligrosoLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClaveMaterialPeligrosoLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmbalajeLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescripcionEmbalajeLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComercioExteriorLayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FraccionArancelariaLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UUIDComercioExtLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CantidadLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BienesTranspLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescripcionLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClaveUnidadLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnidadLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClaveSTCCLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PesoEnKgLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValorMercanciaLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MonedaLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DimensionesLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationButtonImageOptions.Image = CType(resources.GetObject("RibbonControl.ApplicationButtonImageOptions.Image"), System.Drawing.Image)
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.AceptarBarButtonItem})
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.SearchEditItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.RibbonControl.SearchEditItem.EditWidth = 150
        Me.RibbonControl.SearchEditItem.Id = -5000
        Me.RibbonControl.SearchEditItem.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl.Size = New System.Drawing.Size(1022, 130)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.LayoutControl1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 130)
        Me.ClientPanel.Size = New System.Drawing.Size(1022, 606)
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
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.BorrarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.EditarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.ClaveUnidadButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.DimensionesTextEdit)
        Me.LayoutControl1.Controls.Add(Me.UnidadTextEdit)
        Me.LayoutControl1.Controls.Add(Me.CantidadSpinEdit)
        Me.LayoutControl1.Controls.Add(Me.AgregarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.CantidadTransportaGridControl)
        Me.LayoutControl1.Controls.Add(Me.NumPiezasSpinEdit)
        Me.LayoutControl1.Controls.Add(Me.PesoTaraSpinEdit)
        Me.LayoutControl1.Controls.Add(Me.PesoNetoSpinEdit)
        Me.LayoutControl1.Controls.Add(Me.PesoBrutoSpinEdit)
        Me.LayoutControl1.Controls.Add(Me.UnidadPesoButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.UUIDComercioExtTextEdit)
        Me.LayoutControl1.Controls.Add(Me.FraccionArancelariaButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.MonedaButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.ValorMercanciaSpinEdit)
        Me.LayoutControl1.Controls.Add(Me.PesoEnKgSpinEdit)
        Me.LayoutControl1.Controls.Add(Me.DescripcionEmbalajeTextEdit)
        Me.LayoutControl1.Controls.Add(Me.EmbalajeButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.ClaveMaterialPeligrosoButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.MaterialPeligrosoCheckEdit)
        Me.LayoutControl1.Controls.Add(Me.DescripcionTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ClaveSTCCButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.BienesTransportadosButtonEdit)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(1022, 606)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'BorrarSimpleButton
        '
        Me.BorrarSimpleButton.ImageOptions.Image = CType(resources.GetObject("BorrarSimpleButton.ImageOptions.Image"), System.Drawing.Image)
        Me.BorrarSimpleButton.Location = New System.Drawing.Point(952, 338)
        Me.BorrarSimpleButton.Name = "BorrarSimpleButton"
        Me.BorrarSimpleButton.Size = New System.Drawing.Size(65, 22)
        Me.BorrarSimpleButton.StyleController = Me.LayoutControl1
        Me.BorrarSimpleButton.TabIndex = 34
        Me.BorrarSimpleButton.Text = "Borrar"
        '
        'EditarSimpleButton
        '
        Me.EditarSimpleButton.ImageOptions.Image = CType(resources.GetObject("EditarSimpleButton.ImageOptions.Image"), System.Drawing.Image)
        Me.EditarSimpleButton.Location = New System.Drawing.Point(952, 312)
        Me.EditarSimpleButton.Name = "EditarSimpleButton"
        Me.EditarSimpleButton.Size = New System.Drawing.Size(65, 22)
        Me.EditarSimpleButton.StyleController = Me.LayoutControl1
        Me.EditarSimpleButton.TabIndex = 33
        Me.EditarSimpleButton.Text = "Editar"
        '
        'ClaveUnidadButtonEdit
        '
        Me.ClaveUnidadButtonEdit.Location = New System.Drawing.Point(125, 47)
        Me.ClaveUnidadButtonEdit.MenuManager = Me.RibbonControl
        Me.ClaveUnidadButtonEdit.Name = "ClaveUnidadButtonEdit"
        Me.ClaveUnidadButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ClaveUnidadButtonEdit.Size = New System.Drawing.Size(120, 20)
        Me.ClaveUnidadButtonEdit.StyleController = Me.LayoutControl1
        Me.ClaveUnidadButtonEdit.TabIndex = 32
        '
        'DimensionesTextEdit
        '
        Me.DimensionesTextEdit.Location = New System.Drawing.Point(830, 47)
        Me.DimensionesTextEdit.MenuManager = Me.RibbonControl
        Me.DimensionesTextEdit.Name = "DimensionesTextEdit"
        Me.DimensionesTextEdit.Properties.Mask.EditMask = "[0-9]{2}[/]{1}[0-9]{2}[/]{1}[0-9]{2}cm|[0-9]{2}[/]{1}[0-9]{2}[/]{1}[0-9]{2}plg"
        Me.DimensionesTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.DimensionesTextEdit.Properties.Mask.ShowPlaceHolders = False
        Me.DimensionesTextEdit.Size = New System.Drawing.Size(139, 20)
        Me.DimensionesTextEdit.StyleController = Me.LayoutControl1
        Me.DimensionesTextEdit.TabIndex = 31
        '
        'UnidadTextEdit
        '
        Me.UnidadTextEdit.Location = New System.Drawing.Point(369, 47)
        Me.UnidadTextEdit.MenuManager = Me.RibbonControl
        Me.UnidadTextEdit.Name = "UnidadTextEdit"
        Me.UnidadTextEdit.Properties.ReadOnly = True
        Me.UnidadTextEdit.Size = New System.Drawing.Size(337, 20)
        Me.UnidadTextEdit.StyleController = Me.LayoutControl1
        Me.UnidadTextEdit.TabIndex = 30
        '
        'CantidadSpinEdit
        '
        Me.CantidadSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CantidadSpinEdit.Location = New System.Drawing.Point(125, 71)
        Me.CantidadSpinEdit.MenuManager = Me.RibbonControl
        Me.CantidadSpinEdit.Name = "CantidadSpinEdit"
        Me.CantidadSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CantidadSpinEdit.Size = New System.Drawing.Size(120, 20)
        Me.CantidadSpinEdit.StyleController = Me.LayoutControl1
        Me.CantidadSpinEdit.TabIndex = 27
        '
        'AgregarSimpleButton
        '
        Me.AgregarSimpleButton.ImageOptions.Image = CType(resources.GetObject("AgregarSimpleButton.ImageOptions.Image"), System.Drawing.Image)
        Me.AgregarSimpleButton.Location = New System.Drawing.Point(952, 286)
        Me.AgregarSimpleButton.Name = "AgregarSimpleButton"
        Me.AgregarSimpleButton.Size = New System.Drawing.Size(65, 22)
        Me.AgregarSimpleButton.StyleController = Me.LayoutControl1
        Me.AgregarSimpleButton.TabIndex = 26
        Me.AgregarSimpleButton.Text = "Agregar"
        '
        'CantidadTransportaGridControl
        '
        Me.CantidadTransportaGridControl.Location = New System.Drawing.Point(5, 286)
        Me.CantidadTransportaGridControl.MainView = Me.CantidadTransportaGridView
        Me.CantidadTransportaGridControl.MenuManager = Me.RibbonControl
        Me.CantidadTransportaGridControl.Name = "CantidadTransportaGridControl"
        Me.CantidadTransportaGridControl.Size = New System.Drawing.Size(943, 315)
        Me.CantidadTransportaGridControl.TabIndex = 25
        Me.CantidadTransportaGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.CantidadTransportaGridView})
        '
        'CantidadTransportaGridView
        '
        Me.CantidadTransportaGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.IDOrigenGridColumn, Me.IDDestinoGridColumn, Me.CantidadGridColumn, Me.CveTransporteGridColumn})
        Me.CantidadTransportaGridView.GridControl = Me.CantidadTransportaGridControl
        Me.CantidadTransportaGridView.Name = "CantidadTransportaGridView"
        Me.CantidadTransportaGridView.OptionsBehavior.Editable = False
        Me.CantidadTransportaGridView.OptionsBehavior.ReadOnly = True
        Me.CantidadTransportaGridView.OptionsView.ShowGroupPanel = False
        '
        'IDOrigenGridColumn
        '
        Me.IDOrigenGridColumn.Caption = "ID Origen"
        Me.IDOrigenGridColumn.FieldName = "IDOrigen"
        Me.IDOrigenGridColumn.Name = "IDOrigenGridColumn"
        Me.IDOrigenGridColumn.Visible = True
        Me.IDOrigenGridColumn.VisibleIndex = 0
        '
        'IDDestinoGridColumn
        '
        Me.IDDestinoGridColumn.Caption = "ID Destino"
        Me.IDDestinoGridColumn.FieldName = "IDDestino"
        Me.IDDestinoGridColumn.Name = "IDDestinoGridColumn"
        Me.IDDestinoGridColumn.Visible = True
        Me.IDDestinoGridColumn.VisibleIndex = 1
        '
        'CantidadGridColumn
        '
        Me.CantidadGridColumn.Caption = "Cantidad"
        Me.CantidadGridColumn.FieldName = "CantidadTransporta"
        Me.CantidadGridColumn.Name = "CantidadGridColumn"
        Me.CantidadGridColumn.Visible = True
        Me.CantidadGridColumn.VisibleIndex = 2
        '
        'CveTransporteGridColumn
        '
        Me.CveTransporteGridColumn.Caption = "Clave Transporte"
        Me.CveTransporteGridColumn.FieldName = "CveTransporte"
        Me.CveTransporteGridColumn.Name = "CveTransporteGridColumn"
        '
        'NumPiezasSpinEdit
        '
        Me.NumPiezasSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumPiezasSpinEdit.Location = New System.Drawing.Point(710, 238)
        Me.NumPiezasSpinEdit.MenuManager = Me.RibbonControl
        Me.NumPiezasSpinEdit.Name = "NumPiezasSpinEdit"
        Me.NumPiezasSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.NumPiezasSpinEdit.Size = New System.Drawing.Size(91, 20)
        Me.NumPiezasSpinEdit.StyleController = Me.LayoutControl1
        Me.NumPiezasSpinEdit.TabIndex = 24
        '
        'PesoTaraSpinEdit
        '
        Me.PesoTaraSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.PesoTaraSpinEdit.Location = New System.Drawing.Point(550, 238)
        Me.PesoTaraSpinEdit.MenuManager = Me.RibbonControl
        Me.PesoTaraSpinEdit.Name = "PesoTaraSpinEdit"
        Me.PesoTaraSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PesoTaraSpinEdit.Size = New System.Drawing.Size(91, 20)
        Me.PesoTaraSpinEdit.StyleController = Me.LayoutControl1
        Me.PesoTaraSpinEdit.TabIndex = 23
        '
        'PesoNetoSpinEdit
        '
        Me.PesoNetoSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.PesoNetoSpinEdit.Location = New System.Drawing.Point(390, 238)
        Me.PesoNetoSpinEdit.MenuManager = Me.RibbonControl
        Me.PesoNetoSpinEdit.Name = "PesoNetoSpinEdit"
        Me.PesoNetoSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PesoNetoSpinEdit.Size = New System.Drawing.Size(91, 20)
        Me.PesoNetoSpinEdit.StyleController = Me.LayoutControl1
        Me.PesoNetoSpinEdit.TabIndex = 22
        '
        'PesoBrutoSpinEdit
        '
        Me.PesoBrutoSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.PesoBrutoSpinEdit.Location = New System.Drawing.Point(230, 238)
        Me.PesoBrutoSpinEdit.MenuManager = Me.RibbonControl
        Me.PesoBrutoSpinEdit.Name = "PesoBrutoSpinEdit"
        Me.PesoBrutoSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PesoBrutoSpinEdit.Size = New System.Drawing.Size(91, 20)
        Me.PesoBrutoSpinEdit.StyleController = Me.LayoutControl1
        Me.PesoBrutoSpinEdit.TabIndex = 21
        '
        'UnidadPesoButtonEdit
        '
        Me.UnidadPesoButtonEdit.Location = New System.Drawing.Point(70, 238)
        Me.UnidadPesoButtonEdit.MenuManager = Me.RibbonControl
        Me.UnidadPesoButtonEdit.Name = "UnidadPesoButtonEdit"
        Me.UnidadPesoButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.UnidadPesoButtonEdit.Size = New System.Drawing.Size(91, 20)
        Me.UnidadPesoButtonEdit.StyleController = Me.LayoutControl1
        Me.UnidadPesoButtonEdit.TabIndex = 20
        '
        'UUIDComercioExtTextEdit
        '
        Me.UUIDComercioExtTextEdit.Location = New System.Drawing.Point(365, 190)
        Me.UUIDComercioExtTextEdit.MenuManager = Me.RibbonControl
        Me.UUIDComercioExtTextEdit.Name = "UUIDComercioExtTextEdit"
        Me.UUIDComercioExtTextEdit.Properties.Mask.EditMask = "[a-f0-9A-F]{8}-[a-f0-9A-F]{4}-[a-f0-9A-F]{4}-[a-f0-9A-F]{4}-[a-f0-9A-F]{12}"
        Me.UUIDComercioExtTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.UUIDComercioExtTextEdit.Properties.Mask.ShowPlaceHolders = False
        Me.UUIDComercioExtTextEdit.Size = New System.Drawing.Size(263, 20)
        Me.UUIDComercioExtTextEdit.StyleController = Me.LayoutControl1
        Me.UUIDComercioExtTextEdit.TabIndex = 19
        '
        'FraccionArancelariaButtonEdit
        '
        Me.FraccionArancelariaButtonEdit.Location = New System.Drawing.Point(125, 190)
        Me.FraccionArancelariaButtonEdit.MenuManager = Me.RibbonControl
        Me.FraccionArancelariaButtonEdit.Name = "FraccionArancelariaButtonEdit"
        Me.FraccionArancelariaButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.FraccionArancelariaButtonEdit.Size = New System.Drawing.Size(116, 20)
        Me.FraccionArancelariaButtonEdit.StyleController = Me.LayoutControl1
        Me.FraccionArancelariaButtonEdit.TabIndex = 18
        '
        'MonedaButtonEdit
        '
        Me.MonedaButtonEdit.Location = New System.Drawing.Point(830, 71)
        Me.MonedaButtonEdit.MenuManager = Me.RibbonControl
        Me.MonedaButtonEdit.Name = "MonedaButtonEdit"
        Me.MonedaButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.MonedaButtonEdit.Size = New System.Drawing.Size(139, 20)
        Me.MonedaButtonEdit.StyleController = Me.LayoutControl1
        Me.MonedaButtonEdit.TabIndex = 17
        '
        'ValorMercanciaSpinEdit
        '
        Me.ValorMercanciaSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ValorMercanciaSpinEdit.Location = New System.Drawing.Point(600, 71)
        Me.ValorMercanciaSpinEdit.MenuManager = Me.RibbonControl
        Me.ValorMercanciaSpinEdit.Name = "ValorMercanciaSpinEdit"
        Me.ValorMercanciaSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ValorMercanciaSpinEdit.Size = New System.Drawing.Size(106, 20)
        Me.ValorMercanciaSpinEdit.StyleController = Me.LayoutControl1
        Me.ValorMercanciaSpinEdit.TabIndex = 16
        '
        'PesoEnKgSpinEdit
        '
        Me.PesoEnKgSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.PesoEnKgSpinEdit.Location = New System.Drawing.Point(369, 71)
        Me.PesoEnKgSpinEdit.MenuManager = Me.RibbonControl
        Me.PesoEnKgSpinEdit.Name = "PesoEnKgSpinEdit"
        Me.PesoEnKgSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PesoEnKgSpinEdit.Size = New System.Drawing.Size(107, 20)
        Me.PesoEnKgSpinEdit.StyleController = Me.LayoutControl1
        Me.PesoEnKgSpinEdit.TabIndex = 15
        '
        'DescripcionEmbalajeTextEdit
        '
        Me.DescripcionEmbalajeTextEdit.Location = New System.Drawing.Point(608, 142)
        Me.DescripcionEmbalajeTextEdit.MenuManager = Me.RibbonControl
        Me.DescripcionEmbalajeTextEdit.Name = "DescripcionEmbalajeTextEdit"
        Me.DescripcionEmbalajeTextEdit.Properties.ReadOnly = True
        Me.DescripcionEmbalajeTextEdit.Size = New System.Drawing.Size(369, 20)
        Me.DescripcionEmbalajeTextEdit.StyleController = Me.LayoutControl1
        Me.DescripcionEmbalajeTextEdit.TabIndex = 14
        '
        'EmbalajeButtonEdit
        '
        Me.EmbalajeButtonEdit.Location = New System.Drawing.Point(365, 142)
        Me.EmbalajeButtonEdit.MenuManager = Me.RibbonControl
        Me.EmbalajeButtonEdit.Name = "EmbalajeButtonEdit"
        Me.EmbalajeButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EmbalajeButtonEdit.Size = New System.Drawing.Size(119, 20)
        Me.EmbalajeButtonEdit.StyleController = Me.LayoutControl1
        Me.EmbalajeButtonEdit.TabIndex = 13
        '
        'ClaveMaterialPeligrosoButtonEdit
        '
        Me.ClaveMaterialPeligrosoButtonEdit.Location = New System.Drawing.Point(125, 142)
        Me.ClaveMaterialPeligrosoButtonEdit.MenuManager = Me.RibbonControl
        Me.ClaveMaterialPeligrosoButtonEdit.Name = "ClaveMaterialPeligrosoButtonEdit"
        Me.ClaveMaterialPeligrosoButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ClaveMaterialPeligrosoButtonEdit.Size = New System.Drawing.Size(116, 20)
        Me.ClaveMaterialPeligrosoButtonEdit.StyleController = Me.LayoutControl1
        Me.ClaveMaterialPeligrosoButtonEdit.TabIndex = 12
        '
        'MaterialPeligrosoCheckEdit
        '
        Me.MaterialPeligrosoCheckEdit.Location = New System.Drawing.Point(125, 119)
        Me.MaterialPeligrosoCheckEdit.MenuManager = Me.RibbonControl
        Me.MaterialPeligrosoCheckEdit.Name = "MaterialPeligrosoCheckEdit"
        Me.MaterialPeligrosoCheckEdit.Properties.Caption = ""
        Me.MaterialPeligrosoCheckEdit.Size = New System.Drawing.Size(116, 19)
        Me.MaterialPeligrosoCheckEdit.StyleController = Me.LayoutControl1
        Me.MaterialPeligrosoCheckEdit.TabIndex = 11
        '
        'DescripcionTextEdit
        '
        Me.DescripcionTextEdit.Location = New System.Drawing.Point(369, 23)
        Me.DescripcionTextEdit.MenuManager = Me.RibbonControl
        Me.DescripcionTextEdit.Name = "DescripcionTextEdit"
        Me.DescripcionTextEdit.Properties.ReadOnly = True
        Me.DescripcionTextEdit.Size = New System.Drawing.Size(337, 20)
        Me.DescripcionTextEdit.StyleController = Me.LayoutControl1
        Me.DescripcionTextEdit.TabIndex = 6
        '
        'ClaveSTCCButtonEdit
        '
        Me.ClaveSTCCButtonEdit.Location = New System.Drawing.Point(830, 23)
        Me.ClaveSTCCButtonEdit.MenuManager = Me.RibbonControl
        Me.ClaveSTCCButtonEdit.Name = "ClaveSTCCButtonEdit"
        Me.ClaveSTCCButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ClaveSTCCButtonEdit.Size = New System.Drawing.Size(139, 20)
        Me.ClaveSTCCButtonEdit.StyleController = Me.LayoutControl1
        Me.ClaveSTCCButtonEdit.TabIndex = 5
        '
        'BienesTransportadosButtonEdit
        '
        Me.BienesTransportadosButtonEdit.Location = New System.Drawing.Point(125, 23)
        Me.BienesTransportadosButtonEdit.MenuManager = Me.RibbonControl
        Me.BienesTransportadosButtonEdit.Name = "BienesTransportadosButtonEdit"
        Me.BienesTransportadosButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BienesTransportadosButtonEdit.Size = New System.Drawing.Size(120, 20)
        Me.BienesTransportadosButtonEdit.StyleController = Me.LayoutControl1
        Me.BienesTransportadosButtonEdit.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1, Me.DetallesLayoutControlGroup, Me.LayoutControlGroup3, Me.ComercioExteriorLayoutControlGroup, Me.LayoutControlGroup5})
        Me.Root.Name = "Root"
        Me.Root.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.Root.Size = New System.Drawing.Size(1022, 606)
        Me.Root.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem25})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 263)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1022, 343)
        Me.LayoutControlGroup1.Text = "Cantidad Transporta (Llenar solo si existen más de un destino de entrega)"
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.CantidadTransportaGridControl
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(947, 319)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.AgregarSimpleButton
        Me.LayoutControlItem23.Location = New System.Drawing.Point(947, 0)
        Me.LayoutControlItem23.MaxSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem23.MinSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem23.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.EditarSimpleButton
        Me.LayoutControlItem24.Location = New System.Drawing.Point(947, 26)
        Me.LayoutControlItem24.MaxSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.BorrarSimpleButton
        Me.LayoutControlItem25.Location = New System.Drawing.Point(947, 52)
        Me.LayoutControlItem25.MaxSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem25.MinSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(69, 267)
        Me.LayoutControlItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        '
        'DetallesLayoutControlGroup
        '
        Me.DetallesLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.UnidadPesoLayoutControlItem, Me.PesoBrutoLayoutControlItem, Me.PesoNetoLayoutControlItem, Me.PesoTaraLayoutControlItem, Me.NumPiezasLayoutControlItem, Me.EmptySpaceItem1})
        Me.DetallesLayoutControlGroup.Location = New System.Drawing.Point(0, 215)
        Me.DetallesLayoutControlGroup.Name = "DetallesLayoutControlGroup"
        Me.DetallesLayoutControlGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.DetallesLayoutControlGroup.Size = New System.Drawing.Size(1022, 48)
        Me.DetallesLayoutControlGroup.Text = "Detalles"
        Me.DetallesLayoutControlGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'UnidadPesoLayoutControlItem
        '
        Me.UnidadPesoLayoutControlItem.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.UnidadPesoLayoutControlItem.AppearanceItemCaption.Options.UseForeColor = True
        Me.UnidadPesoLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.UnidadPesoLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.UnidadPesoLayoutControlItem.Control = Me.UnidadPesoButtonEdit
        Me.UnidadPesoLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.UnidadPesoLayoutControlItem.MaxSize = New System.Drawing.Size(160, 24)
        Me.UnidadPesoLayoutControlItem.MinSize = New System.Drawing.Size(160, 24)
        Me.UnidadPesoLayoutControlItem.Name = "UnidadPesoLayoutControlItem"
        Me.UnidadPesoLayoutControlItem.Size = New System.Drawing.Size(160, 24)
        Me.UnidadPesoLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.UnidadPesoLayoutControlItem.Text = "Unidad Peso"
        Me.UnidadPesoLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.UnidadPesoLayoutControlItem.TextSize = New System.Drawing.Size(60, 13)
        Me.UnidadPesoLayoutControlItem.TextToControlDistance = 5
        '
        'PesoBrutoLayoutControlItem
        '
        Me.PesoBrutoLayoutControlItem.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PesoBrutoLayoutControlItem.AppearanceItemCaption.Options.UseForeColor = True
        Me.PesoBrutoLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.PesoBrutoLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.PesoBrutoLayoutControlItem.Control = Me.PesoBrutoSpinEdit
        Me.PesoBrutoLayoutControlItem.Location = New System.Drawing.Point(160, 0)
        Me.PesoBrutoLayoutControlItem.MaxSize = New System.Drawing.Size(160, 24)
        Me.PesoBrutoLayoutControlItem.MinSize = New System.Drawing.Size(160, 24)
        Me.PesoBrutoLayoutControlItem.Name = "PesoBrutoLayoutControlItem"
        Me.PesoBrutoLayoutControlItem.Size = New System.Drawing.Size(160, 24)
        Me.PesoBrutoLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.PesoBrutoLayoutControlItem.Text = "Peso Bruto"
        Me.PesoBrutoLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.PesoBrutoLayoutControlItem.TextSize = New System.Drawing.Size(60, 13)
        Me.PesoBrutoLayoutControlItem.TextToControlDistance = 5
        '
        'PesoNetoLayoutControlItem
        '
        Me.PesoNetoLayoutControlItem.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PesoNetoLayoutControlItem.AppearanceItemCaption.Options.UseForeColor = True
        Me.PesoNetoLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.PesoNetoLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.PesoNetoLayoutControlItem.Control = Me.PesoNetoSpinEdit
        Me.PesoNetoLayoutControlItem.Location = New System.Drawing.Point(320, 0)
        Me.PesoNetoLayoutControlItem.MaxSize = New System.Drawing.Size(160, 24)
        Me.PesoNetoLayoutControlItem.MinSize = New System.Drawing.Size(160, 24)
        Me.PesoNetoLayoutControlItem.Name = "PesoNetoLayoutControlItem"
        Me.PesoNetoLayoutControlItem.Size = New System.Drawing.Size(160, 24)
        Me.PesoNetoLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.PesoNetoLayoutControlItem.Text = "Peso Neto"
        Me.PesoNetoLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.PesoNetoLayoutControlItem.TextSize = New System.Drawing.Size(60, 13)
        Me.PesoNetoLayoutControlItem.TextToControlDistance = 5
        '
        'PesoTaraLayoutControlItem
        '
        Me.PesoTaraLayoutControlItem.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PesoTaraLayoutControlItem.AppearanceItemCaption.Options.UseForeColor = True
        Me.PesoTaraLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.PesoTaraLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.PesoTaraLayoutControlItem.Control = Me.PesoTaraSpinEdit
        Me.PesoTaraLayoutControlItem.Location = New System.Drawing.Point(480, 0)
        Me.PesoTaraLayoutControlItem.MaxSize = New System.Drawing.Size(160, 24)
        Me.PesoTaraLayoutControlItem.MinSize = New System.Drawing.Size(160, 24)
        Me.PesoTaraLayoutControlItem.Name = "PesoTaraLayoutControlItem"
        Me.PesoTaraLayoutControlItem.Size = New System.Drawing.Size(160, 24)
        Me.PesoTaraLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.PesoTaraLayoutControlItem.Text = "Peso Tara"
        Me.PesoTaraLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.PesoTaraLayoutControlItem.TextSize = New System.Drawing.Size(60, 13)
        Me.PesoTaraLayoutControlItem.TextToControlDistance = 5
        '
        'NumPiezasLayoutControlItem
        '
        Me.NumPiezasLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.NumPiezasLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NumPiezasLayoutControlItem.Control = Me.NumPiezasSpinEdit
        Me.NumPiezasLayoutControlItem.Location = New System.Drawing.Point(640, 0)
        Me.NumPiezasLayoutControlItem.MaxSize = New System.Drawing.Size(160, 24)
        Me.NumPiezasLayoutControlItem.MinSize = New System.Drawing.Size(160, 24)
        Me.NumPiezasLayoutControlItem.Name = "NumPiezasLayoutControlItem"
        Me.NumPiezasLayoutControlItem.Size = New System.Drawing.Size(160, 24)
        Me.NumPiezasLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.NumPiezasLayoutControlItem.Text = "Núm. Piezas"
        Me.NumPiezasLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.NumPiezasLayoutControlItem.TextSize = New System.Drawing.Size(60, 13)
        Me.NumPiezasLayoutControlItem.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(800, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(216, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.MaterialPeligrosoLayoutControlItem, Me.EmptySpaceItem4, Me.ClaveMaterialPeligrosoLayoutControlItem, Me.EmptySpaceItem8, Me.EmbalajeLayoutControlItem, Me.DescripcionEmbalajeLayoutControlItem})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(1022, 71)
        Me.LayoutControlGroup3.Text = "Material Peligroso"
        '
        'MaterialPeligrosoLayoutControlItem
        '
        Me.MaterialPeligrosoLayoutControlItem.Control = Me.MaterialPeligrosoCheckEdit
        Me.MaterialPeligrosoLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.MaterialPeligrosoLayoutControlItem.Name = "MaterialPeligrosoLayoutControlItem"
        Me.MaterialPeligrosoLayoutControlItem.Size = New System.Drawing.Size(240, 23)
        Me.MaterialPeligrosoLayoutControlItem.Text = "Material Peligroso"
        Me.MaterialPeligrosoLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.MaterialPeligrosoLayoutControlItem.TextSize = New System.Drawing.Size(115, 0)
        Me.MaterialPeligrosoLayoutControlItem.TextToControlDistance = 5
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(240, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(776, 23)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'ClaveMaterialPeligrosoLayoutControlItem
        '
        Me.ClaveMaterialPeligrosoLayoutControlItem.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClaveMaterialPeligrosoLayoutControlItem.AppearanceItemCaption.Options.UseForeColor = True
        Me.ClaveMaterialPeligrosoLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.ClaveMaterialPeligrosoLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ClaveMaterialPeligrosoLayoutControlItem.Control = Me.ClaveMaterialPeligrosoButtonEdit
        Me.ClaveMaterialPeligrosoLayoutControlItem.Location = New System.Drawing.Point(0, 23)
        Me.ClaveMaterialPeligrosoLayoutControlItem.Name = "ClaveMaterialPeligrosoLayoutControlItem"
        Me.ClaveMaterialPeligrosoLayoutControlItem.Size = New System.Drawing.Size(240, 24)
        Me.ClaveMaterialPeligrosoLayoutControlItem.Text = "Clave Material Peligroso"
        Me.ClaveMaterialPeligrosoLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.ClaveMaterialPeligrosoLayoutControlItem.TextSize = New System.Drawing.Size(115, 13)
        Me.ClaveMaterialPeligrosoLayoutControlItem.TextToControlDistance = 5
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(976, 23)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(40, 24)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmbalajeLayoutControlItem
        '
        Me.EmbalajeLayoutControlItem.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.EmbalajeLayoutControlItem.AppearanceItemCaption.Options.UseForeColor = True
        Me.EmbalajeLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmbalajeLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmbalajeLayoutControlItem.Control = Me.EmbalajeButtonEdit
        Me.EmbalajeLayoutControlItem.Location = New System.Drawing.Point(240, 23)
        Me.EmbalajeLayoutControlItem.Name = "EmbalajeLayoutControlItem"
        Me.EmbalajeLayoutControlItem.Size = New System.Drawing.Size(243, 24)
        Me.EmbalajeLayoutControlItem.Text = "Embalaje"
        Me.EmbalajeLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.EmbalajeLayoutControlItem.TextSize = New System.Drawing.Size(115, 13)
        Me.EmbalajeLayoutControlItem.TextToControlDistance = 5
        '
        'DescripcionEmbalajeLayoutControlItem
        '
        Me.DescripcionEmbalajeLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.DescripcionEmbalajeLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DescripcionEmbalajeLayoutControlItem.Control = Me.DescripcionEmbalajeTextEdit
        Me.DescripcionEmbalajeLayoutControlItem.Location = New System.Drawing.Point(483, 23)
        Me.DescripcionEmbalajeLayoutControlItem.Name = "DescripcionEmbalajeLayoutControlItem"
        Me.DescripcionEmbalajeLayoutControlItem.Size = New System.Drawing.Size(493, 24)
        Me.DescripcionEmbalajeLayoutControlItem.Text = "Descripción Embalaje"
        Me.DescripcionEmbalajeLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.DescripcionEmbalajeLayoutControlItem.TextSize = New System.Drawing.Size(115, 13)
        Me.DescripcionEmbalajeLayoutControlItem.TextToControlDistance = 5
        '
        'ComercioExteriorLayoutControlGroup
        '
        Me.ComercioExteriorLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.FraccionArancelariaLayoutControlItem, Me.UUIDComercioExtLayoutControlItem, Me.EmptySpaceItem6})
        Me.ComercioExteriorLayoutControlGroup.Location = New System.Drawing.Point(0, 167)
        Me.ComercioExteriorLayoutControlGroup.Name = "ComercioExteriorLayoutControlGroup"
        Me.ComercioExteriorLayoutControlGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.ComercioExteriorLayoutControlGroup.Size = New System.Drawing.Size(1022, 48)
        Me.ComercioExteriorLayoutControlGroup.Text = "Comercio Exterior"
        Me.ComercioExteriorLayoutControlGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'FraccionArancelariaLayoutControlItem
        '
        Me.FraccionArancelariaLayoutControlItem.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FraccionArancelariaLayoutControlItem.AppearanceItemCaption.Options.UseForeColor = True
        Me.FraccionArancelariaLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.FraccionArancelariaLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FraccionArancelariaLayoutControlItem.Control = Me.FraccionArancelariaButtonEdit
        Me.FraccionArancelariaLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.FraccionArancelariaLayoutControlItem.Name = "FraccionArancelariaLayoutControlItem"
        Me.FraccionArancelariaLayoutControlItem.Size = New System.Drawing.Size(240, 24)
        Me.FraccionArancelariaLayoutControlItem.Text = "Fracción Arancelaria"
        Me.FraccionArancelariaLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.FraccionArancelariaLayoutControlItem.TextSize = New System.Drawing.Size(115, 13)
        Me.FraccionArancelariaLayoutControlItem.TextToControlDistance = 5
        '
        'UUIDComercioExtLayoutControlItem
        '
        Me.UUIDComercioExtLayoutControlItem.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.UUIDComercioExtLayoutControlItem.AppearanceItemCaption.Options.UseForeColor = True
        Me.UUIDComercioExtLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.UUIDComercioExtLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.UUIDComercioExtLayoutControlItem.Control = Me.UUIDComercioExtTextEdit
        Me.UUIDComercioExtLayoutControlItem.Location = New System.Drawing.Point(240, 0)
        Me.UUIDComercioExtLayoutControlItem.Name = "UUIDComercioExtLayoutControlItem"
        Me.UUIDComercioExtLayoutControlItem.Size = New System.Drawing.Size(387, 24)
        Me.UUIDComercioExtLayoutControlItem.Text = "UUID Comercio Exterior"
        Me.UUIDComercioExtLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.UUIDComercioExtLayoutControlItem.TextSize = New System.Drawing.Size(115, 13)
        Me.UUIDComercioExtLayoutControlItem.TextToControlDistance = 5
        Me.UUIDComercioExtLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(627, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(389, 24)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.CantidadLayoutControlItem, Me.BienesTranspLayoutControlItem, Me.DescripcionLayoutControlItem, Me.ClaveUnidadLayoutControlItem, Me.UnidadLayoutControlItem, Me.EmptySpaceItem2, Me.ClaveSTCCLayoutControlItem, Me.PesoEnKgLayoutControlItem, Me.ValorMercanciaLayoutControlItem, Me.EmptySpaceItem7, Me.MonedaLayoutControlItem, Me.DimensionesLayoutControlItem, Me.EmptySpaceItem5})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(1022, 96)
        Me.LayoutControlGroup5.Text = "General"
        '
        'CantidadLayoutControlItem
        '
        Me.CantidadLayoutControlItem.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CantidadLayoutControlItem.AppearanceItemCaption.Options.UseForeColor = True
        Me.CantidadLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.CantidadLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CantidadLayoutControlItem.Control = Me.CantidadSpinEdit
        Me.CantidadLayoutControlItem.Location = New System.Drawing.Point(0, 48)
        Me.CantidadLayoutControlItem.Name = "CantidadLayoutControlItem"
        Me.CantidadLayoutControlItem.Size = New System.Drawing.Size(244, 24)
        Me.CantidadLayoutControlItem.Text = "Cantidad"
        Me.CantidadLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.CantidadLayoutControlItem.TextSize = New System.Drawing.Size(115, 20)
        Me.CantidadLayoutControlItem.TextToControlDistance = 5
        '
        'BienesTranspLayoutControlItem
        '
        Me.BienesTranspLayoutControlItem.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BienesTranspLayoutControlItem.AppearanceItemCaption.Options.UseForeColor = True
        Me.BienesTranspLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BienesTranspLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BienesTranspLayoutControlItem.Control = Me.BienesTransportadosButtonEdit
        Me.BienesTranspLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.BienesTranspLayoutControlItem.MinSize = New System.Drawing.Size(174, 24)
        Me.BienesTranspLayoutControlItem.Name = "BienesTranspLayoutControlItem"
        Me.BienesTranspLayoutControlItem.Size = New System.Drawing.Size(244, 24)
        Me.BienesTranspLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BienesTranspLayoutControlItem.Text = "Bienes Transportados"
        Me.BienesTranspLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BienesTranspLayoutControlItem.TextSize = New System.Drawing.Size(115, 13)
        Me.BienesTranspLayoutControlItem.TextToControlDistance = 5
        '
        'DescripcionLayoutControlItem
        '
        Me.DescripcionLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.DescripcionLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DescripcionLayoutControlItem.Control = Me.DescripcionTextEdit
        Me.DescripcionLayoutControlItem.Location = New System.Drawing.Point(244, 0)
        Me.DescripcionLayoutControlItem.Name = "DescripcionLayoutControlItem"
        Me.DescripcionLayoutControlItem.Size = New System.Drawing.Size(461, 24)
        Me.DescripcionLayoutControlItem.Text = "Descripción"
        Me.DescripcionLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.DescripcionLayoutControlItem.TextSize = New System.Drawing.Size(115, 13)
        Me.DescripcionLayoutControlItem.TextToControlDistance = 5
        '
        'ClaveUnidadLayoutControlItem
        '
        Me.ClaveUnidadLayoutControlItem.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClaveUnidadLayoutControlItem.AppearanceItemCaption.Options.UseForeColor = True
        Me.ClaveUnidadLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.ClaveUnidadLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ClaveUnidadLayoutControlItem.Control = Me.ClaveUnidadButtonEdit
        Me.ClaveUnidadLayoutControlItem.Location = New System.Drawing.Point(0, 24)
        Me.ClaveUnidadLayoutControlItem.Name = "ClaveUnidadLayoutControlItem"
        Me.ClaveUnidadLayoutControlItem.Size = New System.Drawing.Size(244, 24)
        Me.ClaveUnidadLayoutControlItem.Text = "Clave Unidad"
        Me.ClaveUnidadLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.ClaveUnidadLayoutControlItem.TextSize = New System.Drawing.Size(115, 13)
        Me.ClaveUnidadLayoutControlItem.TextToControlDistance = 5
        '
        'UnidadLayoutControlItem
        '
        Me.UnidadLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.UnidadLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.UnidadLayoutControlItem.Control = Me.UnidadTextEdit
        Me.UnidadLayoutControlItem.Location = New System.Drawing.Point(244, 24)
        Me.UnidadLayoutControlItem.Name = "UnidadLayoutControlItem"
        Me.UnidadLayoutControlItem.Size = New System.Drawing.Size(461, 24)
        Me.UnidadLayoutControlItem.Text = "Unidad"
        Me.UnidadLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.UnidadLayoutControlItem.TextSize = New System.Drawing.Size(115, 20)
        Me.UnidadLayoutControlItem.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(968, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(48, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'ClaveSTCCLayoutControlItem
        '
        Me.ClaveSTCCLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.ClaveSTCCLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ClaveSTCCLayoutControlItem.Control = Me.ClaveSTCCButtonEdit
        Me.ClaveSTCCLayoutControlItem.Location = New System.Drawing.Point(705, 0)
        Me.ClaveSTCCLayoutControlItem.Name = "ClaveSTCCLayoutControlItem"
        Me.ClaveSTCCLayoutControlItem.Size = New System.Drawing.Size(263, 24)
        Me.ClaveSTCCLayoutControlItem.Text = "Clave STCC"
        Me.ClaveSTCCLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.ClaveSTCCLayoutControlItem.TextSize = New System.Drawing.Size(115, 13)
        Me.ClaveSTCCLayoutControlItem.TextToControlDistance = 5
        Me.ClaveSTCCLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'PesoEnKgLayoutControlItem
        '
        Me.PesoEnKgLayoutControlItem.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PesoEnKgLayoutControlItem.AppearanceItemCaption.Options.UseForeColor = True
        Me.PesoEnKgLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.PesoEnKgLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.PesoEnKgLayoutControlItem.Control = Me.PesoEnKgSpinEdit
        Me.PesoEnKgLayoutControlItem.Location = New System.Drawing.Point(244, 48)
        Me.PesoEnKgLayoutControlItem.Name = "PesoEnKgLayoutControlItem"
        Me.PesoEnKgLayoutControlItem.Size = New System.Drawing.Size(231, 24)
        Me.PesoEnKgLayoutControlItem.Text = "Peso (Kg)"
        Me.PesoEnKgLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.PesoEnKgLayoutControlItem.TextSize = New System.Drawing.Size(115, 13)
        Me.PesoEnKgLayoutControlItem.TextToControlDistance = 5
        '
        'ValorMercanciaLayoutControlItem
        '
        Me.ValorMercanciaLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.ValorMercanciaLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ValorMercanciaLayoutControlItem.Control = Me.ValorMercanciaSpinEdit
        Me.ValorMercanciaLayoutControlItem.Location = New System.Drawing.Point(475, 48)
        Me.ValorMercanciaLayoutControlItem.Name = "ValorMercanciaLayoutControlItem"
        Me.ValorMercanciaLayoutControlItem.Size = New System.Drawing.Size(230, 24)
        Me.ValorMercanciaLayoutControlItem.Text = "Valor Mercancia"
        Me.ValorMercanciaLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.ValorMercanciaLayoutControlItem.TextSize = New System.Drawing.Size(115, 13)
        Me.ValorMercanciaLayoutControlItem.TextToControlDistance = 5
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(968, 48)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(48, 24)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'MonedaLayoutControlItem
        '
        Me.MonedaLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.MonedaLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.MonedaLayoutControlItem.Control = Me.MonedaButtonEdit
        Me.MonedaLayoutControlItem.Location = New System.Drawing.Point(705, 48)
        Me.MonedaLayoutControlItem.Name = "MonedaLayoutControlItem"
        Me.MonedaLayoutControlItem.Size = New System.Drawing.Size(263, 24)
        Me.MonedaLayoutControlItem.Text = "Moneda"
        Me.MonedaLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.MonedaLayoutControlItem.TextSize = New System.Drawing.Size(115, 13)
        Me.MonedaLayoutControlItem.TextToControlDistance = 5
        '
        'DimensionesLayoutControlItem
        '
        Me.DimensionesLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.DimensionesLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DimensionesLayoutControlItem.Control = Me.DimensionesTextEdit
        Me.DimensionesLayoutControlItem.Location = New System.Drawing.Point(705, 24)
        Me.DimensionesLayoutControlItem.Name = "DimensionesLayoutControlItem"
        Me.DimensionesLayoutControlItem.Size = New System.Drawing.Size(263, 24)
        Me.DimensionesLayoutControlItem.Text = "Dimensiones"
        Me.DimensionesLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.DimensionesLayoutControlItem.TextSize = New System.Drawing.Size(115, 20)
        Me.DimensionesLayoutControlItem.TextToControlDistance = 5
        Me.DimensionesLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(968, 24)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(48, 24)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Opciones"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.AceptarBarButtonItem)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "General"
        '
        'AceptarBarButtonItem
        '
        Me.AceptarBarButtonItem.Caption = "Aceptar"
        Me.AceptarBarButtonItem.Id = 9
        Me.AceptarBarButtonItem.ImageOptions.Image = CType(resources.GetObject("AceptarBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.AceptarBarButtonItem.ImageOptions.LargeImage = CType(resources.GetObject("AceptarBarButtonItem.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.AceptarBarButtonItem.Name = "AceptarBarButtonItem"
        '
        'CartaPorteForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1022, 767)
        Me.IconOptions.Icon = CType(resources.GetObject("xCPC210010.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "xCPC210010"
        Me.Text = "MERCANCIA"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.ClaveUnidadButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DimensionesTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnidadTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CantidadSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CantidadTransportaGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CantidadTransportaGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumPiezasSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PesoTaraSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PesoNetoSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PesoBrutoSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnidadPesoButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UUIDComercioExtTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FraccionArancelariaButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MonedaButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValorMercanciaSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PesoEnKgSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescripcionEmbalajeTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmbalajeButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClaveMaterialPeligrosoButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaterialPeligrosoCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescripcionTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClaveSTCCButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BienesTransportadosButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetallesLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnidadPesoLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PesoBrutoLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PesoNetoLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PesoTaraLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumPiezasLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaterialPeligrosoLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClaveMaterialPeligrosoLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmbalajeLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescripcionEmbalajeLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComercioExteriorLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FraccionArancelariaLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UUIDComercioExtLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CantidadLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BienesTranspLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescripcionLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClaveUnidadLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnidadLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClaveSTCCLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PesoEnKgLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValorMercanciaLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MonedaLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DimensionesLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
