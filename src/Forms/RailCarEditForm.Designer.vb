Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RailCarEditForm
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RailCarEditForm))
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.AceptarBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.BorrarSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EditarSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AgregarSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ContenedoresGridControl = New DevExpress.XtraGrid.GridControl()
        Me.ContenedoresGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TipoContenedorGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PesoContenedorVacioGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PesoNetoMercanciaGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ToneladasNetasCarroSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.GuiaCarroTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MatriculaCarroTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TipoCarroButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TipoCarroLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GuiaLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.MatriculaLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ToneladasNetasLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.ContenedoresGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContenedoresGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToneladasNetasCarroSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GuiaCarroTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MatriculaCarroTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TipoCarroButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TipoCarroLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GuiaLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MatriculaLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToneladasNetasLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationButtonImageOptions.Image = CType(resources.GetObject("RibbonControl.ApplicationButtonImageOptions.Image"), System.Drawing.Image)
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.AceptarBarButtonItem})
        Me.RibbonControl.MaxItemId = 10
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.SearchEditItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.RibbonControl.SearchEditItem.EditWidth = 150
        Me.RibbonControl.SearchEditItem.Id = -5000
        Me.RibbonControl.SearchEditItem.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl.Size = New System.Drawing.Size(638, 141)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.LayoutControl1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 141)
        Me.ClientPanel.Size = New System.Drawing.Size(638, 314)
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
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.BorrarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.EditarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.AgregarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.ContenedoresGridControl)
        Me.LayoutControl1.Controls.Add(Me.ToneladasNetasCarroSpinEdit)
        Me.LayoutControl1.Controls.Add(Me.GuiaCarroTextEdit)
        Me.LayoutControl1.Controls.Add(Me.MatriculaCarroTextEdit)
        Me.LayoutControl1.Controls.Add(Me.TipoCarroButtonEdit)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(638, 314)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'BorrarSimpleButton
        '
        Me.BorrarSimpleButton.ImageOptions.Image = CType(resources.GetObject("BorrarSimpleButton.ImageOptions.Image"), System.Drawing.Image)
        Me.BorrarSimpleButton.Location = New System.Drawing.Point(568, 135)
        Me.BorrarSimpleButton.Name = "BorrarSimpleButton"
        Me.BorrarSimpleButton.Size = New System.Drawing.Size(65, 22)
        Me.BorrarSimpleButton.StyleController = Me.LayoutControl1
        Me.BorrarSimpleButton.TabIndex = 11
        Me.BorrarSimpleButton.Text = "Borrar"
        '
        'EditarSimpleButton
        '
        Me.EditarSimpleButton.ImageOptions.Image = CType(resources.GetObject("EditarSimpleButton.ImageOptions.Image"), System.Drawing.Image)
        Me.EditarSimpleButton.Location = New System.Drawing.Point(568, 109)
        Me.EditarSimpleButton.Name = "EditarSimpleButton"
        Me.EditarSimpleButton.Size = New System.Drawing.Size(65, 22)
        Me.EditarSimpleButton.StyleController = Me.LayoutControl1
        Me.EditarSimpleButton.TabIndex = 10
        Me.EditarSimpleButton.Text = "Editar"
        '
        'AgregarSimpleButton
        '
        Me.AgregarSimpleButton.ImageOptions.Image = CType(resources.GetObject("AgregarSimpleButton.ImageOptions.Image"), System.Drawing.Image)
        Me.AgregarSimpleButton.Location = New System.Drawing.Point(568, 83)
        Me.AgregarSimpleButton.Name = "AgregarSimpleButton"
        Me.AgregarSimpleButton.Size = New System.Drawing.Size(65, 22)
        Me.AgregarSimpleButton.StyleController = Me.LayoutControl1
        Me.AgregarSimpleButton.TabIndex = 9
        Me.AgregarSimpleButton.Text = "Agregar"
        '
        'ContenedoresGridControl
        '
        Me.ContenedoresGridControl.Location = New System.Drawing.Point(5, 83)
        Me.ContenedoresGridControl.MainView = Me.ContenedoresGridView
        Me.ContenedoresGridControl.MenuManager = Me.RibbonControl
        Me.ContenedoresGridControl.Name = "ContenedoresGridControl"
        Me.ContenedoresGridControl.Size = New System.Drawing.Size(559, 226)
        Me.ContenedoresGridControl.TabIndex = 8
        Me.ContenedoresGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ContenedoresGridView})
        '
        'ContenedoresGridView
        '
        Me.ContenedoresGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.TipoContenedorGridColumn, Me.PesoContenedorVacioGridColumn, Me.PesoNetoMercanciaGridColumn})
        Me.ContenedoresGridView.GridControl = Me.ContenedoresGridControl
        Me.ContenedoresGridView.Name = "ContenedoresGridView"
        Me.ContenedoresGridView.OptionsBehavior.Editable = False
        Me.ContenedoresGridView.OptionsBehavior.ReadOnly = True
        Me.ContenedoresGridView.OptionsView.ShowGroupPanel = False
        '
        'TipoContenedorGridColumn
        '
        Me.TipoContenedorGridColumn.Caption = "Tipo Contenedor"
        Me.TipoContenedorGridColumn.FieldName = "TipoContenedor"
        Me.TipoContenedorGridColumn.Name = "TipoContenedorGridColumn"
        Me.TipoContenedorGridColumn.Visible = True
        Me.TipoContenedorGridColumn.VisibleIndex = 0
        '
        'PesoContenedorVacioGridColumn
        '
        Me.PesoContenedorVacioGridColumn.Caption = "Peso Contenedor Vacio"
        Me.PesoContenedorVacioGridColumn.FieldName = "PesoContenedorVacio"
        Me.PesoContenedorVacioGridColumn.Name = "PesoContenedorVacioGridColumn"
        Me.PesoContenedorVacioGridColumn.Visible = True
        Me.PesoContenedorVacioGridColumn.VisibleIndex = 1
        '
        'PesoNetoMercanciaGridColumn
        '
        Me.PesoNetoMercanciaGridColumn.Caption = "Peso Neto Mercancia"
        Me.PesoNetoMercanciaGridColumn.FieldName = "PesoNetoMercancia"
        Me.PesoNetoMercanciaGridColumn.Name = "PesoNetoMercanciaGridColumn"
        Me.PesoNetoMercanciaGridColumn.Visible = True
        Me.PesoNetoMercanciaGridColumn.VisibleIndex = 2
        '
        'ToneladasNetasCarroSpinEdit
        '
        Me.ToneladasNetasCarroSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ToneladasNetasCarroSpinEdit.Location = New System.Drawing.Point(404, 35)
        Me.ToneladasNetasCarroSpinEdit.MenuManager = Me.RibbonControl
        Me.ToneladasNetasCarroSpinEdit.Name = "ToneladasNetasCarroSpinEdit"
        Me.ToneladasNetasCarroSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.ToneladasNetasCarroSpinEdit.Size = New System.Drawing.Size(232, 20)
        Me.ToneladasNetasCarroSpinEdit.StyleController = Me.LayoutControl1
        Me.ToneladasNetasCarroSpinEdit.TabIndex = 7
        '
        'GuiaCarroTextEdit
        '
        Me.GuiaCarroTextEdit.Location = New System.Drawing.Point(85, 35)
        Me.GuiaCarroTextEdit.MenuManager = Me.RibbonControl
        Me.GuiaCarroTextEdit.Name = "GuiaCarroTextEdit"
        Me.GuiaCarroTextEdit.Size = New System.Drawing.Size(232, 20)
        Me.GuiaCarroTextEdit.StyleController = Me.LayoutControl1
        Me.GuiaCarroTextEdit.TabIndex = 6
        '
        'MatriculaCarroTextEdit
        '
        Me.MatriculaCarroTextEdit.Location = New System.Drawing.Point(404, 11)
        Me.MatriculaCarroTextEdit.MenuManager = Me.RibbonControl
        Me.MatriculaCarroTextEdit.Name = "MatriculaCarroTextEdit"
        Me.MatriculaCarroTextEdit.Size = New System.Drawing.Size(232, 20)
        Me.MatriculaCarroTextEdit.StyleController = Me.LayoutControl1
        Me.MatriculaCarroTextEdit.TabIndex = 5
        '
        'TipoCarroButtonEdit
        '
        Me.TipoCarroButtonEdit.Location = New System.Drawing.Point(85, 11)
        Me.TipoCarroButtonEdit.MenuManager = Me.RibbonControl
        Me.TipoCarroButtonEdit.Name = "TipoCarroButtonEdit"
        Me.TipoCarroButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TipoCarroButtonEdit.Size = New System.Drawing.Size(232, 20)
        Me.TipoCarroButtonEdit.StyleController = Me.LayoutControl1
        Me.TipoCarroButtonEdit.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TipoCarroLayoutControlItem, Me.GuiaLayoutControlItem, Me.MatriculaLayoutControlItem, Me.ToneladasNetasLayoutControlItem, Me.LayoutControlGroup1})
        Me.Root.Name = "Root"
        Me.Root.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 9, 0)
        Me.Root.Size = New System.Drawing.Size(638, 314)
        Me.Root.TextVisible = False
        '
        'TipoCarroLayoutControlItem
        '
        Me.TipoCarroLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.TipoCarroLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TipoCarroLayoutControlItem.Control = Me.TipoCarroButtonEdit
        Me.TipoCarroLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.TipoCarroLayoutControlItem.Name = "TipoCarroLayoutControlItem"
        Me.TipoCarroLayoutControlItem.Size = New System.Drawing.Size(319, 24)
        Me.TipoCarroLayoutControlItem.Text = "Tipo Carro"
        Me.TipoCarroLayoutControlItem.TextSize = New System.Drawing.Size(80, 13)
        '
        'GuiaLayoutControlItem
        '
        Me.GuiaLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.GuiaLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GuiaLayoutControlItem.Control = Me.GuiaCarroTextEdit
        Me.GuiaLayoutControlItem.Location = New System.Drawing.Point(0, 24)
        Me.GuiaLayoutControlItem.Name = "GuiaLayoutControlItem"
        Me.GuiaLayoutControlItem.Size = New System.Drawing.Size(319, 24)
        Me.GuiaLayoutControlItem.Text = "Guía"
        Me.GuiaLayoutControlItem.TextSize = New System.Drawing.Size(80, 13)
        '
        'MatriculaLayoutControlItem
        '
        Me.MatriculaLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.MatriculaLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.MatriculaLayoutControlItem.Control = Me.MatriculaCarroTextEdit
        Me.MatriculaLayoutControlItem.Location = New System.Drawing.Point(319, 0)
        Me.MatriculaLayoutControlItem.Name = "MatriculaLayoutControlItem"
        Me.MatriculaLayoutControlItem.Size = New System.Drawing.Size(319, 24)
        Me.MatriculaLayoutControlItem.Text = "Matrícula"
        Me.MatriculaLayoutControlItem.TextSize = New System.Drawing.Size(80, 13)
        '
        'ToneladasNetasLayoutControlItem
        '
        Me.ToneladasNetasLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.ToneladasNetasLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ToneladasNetasLayoutControlItem.Control = Me.ToneladasNetasCarroSpinEdit
        Me.ToneladasNetasLayoutControlItem.Location = New System.Drawing.Point(319, 24)
        Me.ToneladasNetasLayoutControlItem.Name = "ToneladasNetasLayoutControlItem"
        Me.ToneladasNetasLayoutControlItem.Size = New System.Drawing.Size(319, 24)
        Me.ToneladasNetasLayoutControlItem.Text = "Toneladas Netas"
        Me.ToneladasNetasLayoutControlItem.TextSize = New System.Drawing.Size(80, 13)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(638, 257)
        Me.LayoutControlGroup1.Text = "Contenedores"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.ContenedoresGridControl
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(563, 230)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.AgregarSimpleButton
        Me.LayoutControlItem6.Location = New System.Drawing.Point(563, 0)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.EditarSimpleButton
        Me.LayoutControlItem7.Location = New System.Drawing.Point(563, 26)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BorrarSimpleButton
        Me.LayoutControlItem8.Location = New System.Drawing.Point(563, 52)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(69, 178)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'RailCarEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(638, 479)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.IconOptions.Icon = CType(resources.GetObject("RailCarEditForm.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RailCarEditForm"
        Me.Text = "CARRO"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.ContenedoresGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContenedoresGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToneladasNetasCarroSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GuiaCarroTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MatriculaCarroTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TipoCarroButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TipoCarroLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GuiaLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MatriculaLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToneladasNetasLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents AceptarBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents ToneladasNetasCarroSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GuiaCarroTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MatriculaCarroTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TipoCarroButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TipoCarroLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MatriculaLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GuiaLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ToneladasNetasLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BorrarSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EditarSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AgregarSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ContenedoresGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents ContenedoresGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TipoContenedorGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PesoContenedorVacioGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PesoNetoMercanciaGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
End Class
End Namespace
