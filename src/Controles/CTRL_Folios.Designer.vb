Namespace Controles
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CTRL_Folios
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl1 reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CTRL_Folios))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumnFechaCompra = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnCantidad = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSerialKeyDET = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FoliosRepositoryItemProgressBar = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumnApprovalYear = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnApprovalNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFirstFolio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnLastFolio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DisponiblesTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ConsumidosTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CompradosTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DescargarFoliosBarButtonItem = New DevExpress.XtraEditors.SimpleButton()
        Me.DevolverFoliosBarButtonItem = New DevExpress.XtraEditors.SimpleButton()
        Me.ComprarBarButtonItem = New DevExpress.XtraEditors.SimpleButton()
        Me.PreviewBarButtonItem = New DevExpress.XtraEditors.SimpleButton()
        Me.Export2ExcelBarButtonItem = New DevExpress.XtraEditors.SimpleButton()
        Me.SearchBarButtonItem = New DevExpress.XtraEditors.SimpleButton()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FoliosRepositoryItemProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DisponiblesTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConsumidosTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CompradosTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Controls.Add(Me.DisponiblesTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ConsumidosTextEdit)
        Me.LayoutControl1.Controls.Add(Me.CompradosTextEdit)
        Me.LayoutControl1.Controls.Add(Me.DescargarFoliosBarButtonItem)
        Me.LayoutControl1.Controls.Add(Me.DevolverFoliosBarButtonItem)
        Me.LayoutControl1.Controls.Add(Me.ComprarBarButtonItem)
        Me.LayoutControl1.Controls.Add(Me.PreviewBarButtonItem)
        Me.LayoutControl1.Controls.Add(Me.Export2ExcelBarButtonItem)
        Me.LayoutControl1.Controls.Add(Me.SearchBarButtonItem)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(705, 378)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(12, 179)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.FoliosRepositoryItemProgressBar, Me.RepositoryItemTextEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(681, 187)
        Me.GridControl1.TabIndex = 18
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView2})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnFechaCompra, Me.GridColumnCantidad, Me.GridColumnSerialKeyDET})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumnFechaCompra
        '
        Me.GridColumnFechaCompra.Caption = "Fecha"
        Me.GridColumnFechaCompra.DisplayFormat.FormatString = "d"
        Me.GridColumnFechaCompra.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumnFechaCompra.FieldName = "FechaCompra"
        Me.GridColumnFechaCompra.Name = "GridColumnFechaCompra"
        Me.GridColumnFechaCompra.OptionsColumn.AllowEdit = False
        Me.GridColumnFechaCompra.OptionsColumn.ReadOnly = True
        Me.GridColumnFechaCompra.Visible = True
        Me.GridColumnFechaCompra.VisibleIndex = 0
        Me.GridColumnFechaCompra.Width = 20
        '
        'GridColumnCantidad
        '
        Me.GridColumnCantidad.Caption = "Cantidad"
        Me.GridColumnCantidad.FieldName = "Cantidad"
        Me.GridColumnCantidad.Name = "GridColumnCantidad"
        Me.GridColumnCantidad.OptionsColumn.AllowEdit = False
        Me.GridColumnCantidad.OptionsColumn.ReadOnly = True
        Me.GridColumnCantidad.Visible = True
        Me.GridColumnCantidad.VisibleIndex = 1
        Me.GridColumnCantidad.Width = 20
        '
        'GridColumnSerialKeyDET
        '
        Me.GridColumnSerialKeyDET.Caption = "SerialKey"
        Me.GridColumnSerialKeyDET.FieldName = "SerialKeyDET"
        Me.GridColumnSerialKeyDET.Name = "GridColumnSerialKeyDET"
        Me.GridColumnSerialKeyDET.OptionsColumn.AllowEdit = False
        Me.GridColumnSerialKeyDET.OptionsColumn.ReadOnly = True
        Me.GridColumnSerialKeyDET.Width = 20
        '
        'FoliosRepositoryItemProgressBar
        '
        Me.FoliosRepositoryItemProgressBar.Name = "FoliosRepositoryItemProgressBar"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnApprovalYear, Me.GridColumnApprovalNumber, Me.GridColumnFirstFolio, Me.GridColumnLastFolio})
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'GridColumnApprovalYear
        '
        Me.GridColumnApprovalYear.Caption = "Año de Aprobación"
        Me.GridColumnApprovalYear.FieldName = "ApprovalYear"
        Me.GridColumnApprovalYear.Name = "GridColumnApprovalYear"
        Me.GridColumnApprovalYear.OptionsColumn.AllowEdit = False
        Me.GridColumnApprovalYear.OptionsColumn.ReadOnly = True
        Me.GridColumnApprovalYear.Visible = True
        Me.GridColumnApprovalYear.VisibleIndex = 1
        '
        'GridColumnApprovalNumber
        '
        Me.GridColumnApprovalNumber.Caption = "No. de Aprobación"
        Me.GridColumnApprovalNumber.FieldName = "ApprovalNumber"
        Me.GridColumnApprovalNumber.Name = "GridColumnApprovalNumber"
        Me.GridColumnApprovalNumber.OptionsColumn.AllowEdit = False
        Me.GridColumnApprovalNumber.OptionsColumn.ReadOnly = True
        Me.GridColumnApprovalNumber.Visible = True
        Me.GridColumnApprovalNumber.VisibleIndex = 0
        '
        'GridColumnFirstFolio
        '
        Me.GridColumnFirstFolio.Caption = "Folio Inicial"
        Me.GridColumnFirstFolio.FieldName = "FirstFolio"
        Me.GridColumnFirstFolio.Name = "GridColumnFirstFolio"
        Me.GridColumnFirstFolio.OptionsColumn.AllowEdit = False
        Me.GridColumnFirstFolio.OptionsColumn.ReadOnly = True
        Me.GridColumnFirstFolio.Visible = True
        Me.GridColumnFirstFolio.VisibleIndex = 2
        '
        'GridColumnLastFolio
        '
        Me.GridColumnLastFolio.Caption = "Folio Final"
        Me.GridColumnLastFolio.FieldName = "LastFolio"
        Me.GridColumnLastFolio.Name = "GridColumnLastFolio"
        Me.GridColumnLastFolio.OptionsColumn.AllowEdit = False
        Me.GridColumnLastFolio.OptionsColumn.ReadOnly = True
        Me.GridColumnLastFolio.Visible = True
        Me.GridColumnLastFolio.VisibleIndex = 3
        '
        'DisponiblesTextEdit
        '
        Me.DisponiblesTextEdit.Enabled = False
        Me.DisponiblesTextEdit.Location = New System.Drawing.Point(106, 108)
        Me.DisponiblesTextEdit.Name = "DisponiblesTextEdit"
        Me.DisponiblesTextEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisponiblesTextEdit.Properties.Appearance.Options.UseFont = True
        Me.DisponiblesTextEdit.Size = New System.Drawing.Size(587, 26)
        Me.DisponiblesTextEdit.StyleController = Me.LayoutControl1
        Me.DisponiblesTextEdit.TabIndex = 17
        '
        'ConsumidosTextEdit
        '
        Me.ConsumidosTextEdit.Enabled = False
        Me.ConsumidosTextEdit.Location = New System.Drawing.Point(106, 78)
        Me.ConsumidosTextEdit.Name = "ConsumidosTextEdit"
        Me.ConsumidosTextEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConsumidosTextEdit.Properties.Appearance.Options.UseFont = True
        Me.ConsumidosTextEdit.Size = New System.Drawing.Size(587, 26)
        Me.ConsumidosTextEdit.StyleController = Me.LayoutControl1
        Me.ConsumidosTextEdit.TabIndex = 16
        '
        'CompradosTextEdit
        '
        Me.CompradosTextEdit.EditValue = "100000"
        Me.CompradosTextEdit.Enabled = False
        Me.CompradosTextEdit.Location = New System.Drawing.Point(106, 48)
        Me.CompradosTextEdit.Name = "CompradosTextEdit"
        Me.CompradosTextEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CompradosTextEdit.Properties.Appearance.Options.UseFont = True
        Me.CompradosTextEdit.Properties.DisplayFormat.FormatString = "###,##0"
        Me.CompradosTextEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CompradosTextEdit.Properties.EditFormat.FormatString = "###,##0"
        Me.CompradosTextEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CompradosTextEdit.Size = New System.Drawing.Size(587, 26)
        Me.CompradosTextEdit.StyleController = Me.LayoutControl1
        Me.CompradosTextEdit.TabIndex = 15
        '
        'DescargarFoliosBarButtonItem
        '
        Me.DescargarFoliosBarButtonItem.ImageOptions.Image = CType(resources.GetObject("DescargarFoliosBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.DescargarFoliosBarButtonItem.Location = New System.Drawing.Point(12, 12)
        Me.DescargarFoliosBarButtonItem.Margin = New System.Windows.Forms.Padding(0)
        Me.DescargarFoliosBarButtonItem.Name = "DescargarFoliosBarButtonItem"
        Me.DescargarFoliosBarButtonItem.Size = New System.Drawing.Size(121, 22)
        Me.DescargarFoliosBarButtonItem.StyleController = Me.LayoutControl1
        Me.DescargarFoliosBarButtonItem.TabIndex = 7
        Me.DescargarFoliosBarButtonItem.Text = "Descargar Folios"
        '
        'DevolverFoliosBarButtonItem
        '
        Me.DevolverFoliosBarButtonItem.ImageOptions.Image = CType(resources.GetObject("DevolverFoliosBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.DevolverFoliosBarButtonItem.Location = New System.Drawing.Point(137, 12)
        Me.DevolverFoliosBarButtonItem.Name = "DevolverFoliosBarButtonItem"
        Me.DevolverFoliosBarButtonItem.Size = New System.Drawing.Size(115, 22)
        Me.DevolverFoliosBarButtonItem.StyleController = Me.LayoutControl1
        Me.DevolverFoliosBarButtonItem.TabIndex = 9
        Me.DevolverFoliosBarButtonItem.Text = "Devolver Folios"
        '
        'ComprarBarButtonItem
        '
        Me.ComprarBarButtonItem.ImageOptions.Image = CType(resources.GetObject("ComprarBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.ComprarBarButtonItem.Location = New System.Drawing.Point(256, 12)
        Me.ComprarBarButtonItem.Name = "ComprarBarButtonItem"
        Me.ComprarBarButtonItem.Size = New System.Drawing.Size(113, 22)
        Me.ComprarBarButtonItem.StyleController = Me.LayoutControl1
        Me.ComprarBarButtonItem.TabIndex = 8
        Me.ComprarBarButtonItem.Text = "Comprar Folios"
        '
        'PreviewBarButtonItem
        '
        Me.PreviewBarButtonItem.ImageOptions.Image = CType(resources.GetObject("PreviewBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.PreviewBarButtonItem.Location = New System.Drawing.Point(384, 12)
        Me.PreviewBarButtonItem.Name = "PreviewBarButtonItem"
        Me.PreviewBarButtonItem.Size = New System.Drawing.Size(99, 22)
        Me.PreviewBarButtonItem.StyleController = Me.LayoutControl1
        Me.PreviewBarButtonItem.TabIndex = 13
        Me.PreviewBarButtonItem.Text = "VistaPrevia"
        '
        'Export2ExcelBarButtonItem
        '
        Me.Export2ExcelBarButtonItem.ImageOptions.Image = CType(resources.GetObject("Export2ExcelBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.Export2ExcelBarButtonItem.Location = New System.Drawing.Point(487, 12)
        Me.Export2ExcelBarButtonItem.Name = "Export2ExcelBarButtonItem"
        Me.Export2ExcelBarButtonItem.Size = New System.Drawing.Size(125, 22)
        Me.Export2ExcelBarButtonItem.StyleController = Me.LayoutControl1
        Me.Export2ExcelBarButtonItem.TabIndex = 12
        Me.Export2ExcelBarButtonItem.Text = "Exportar a Excel"
        '
        'SearchBarButtonItem
        '
        Me.SearchBarButtonItem.ImageOptions.Image = CType(resources.GetObject("SearchBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.SearchBarButtonItem.Location = New System.Drawing.Point(616, 12)
        Me.SearchBarButtonItem.Name = "SearchBarButtonItem"
        Me.SearchBarButtonItem.Size = New System.Drawing.Size(77, 22)
        Me.SearchBarButtonItem.StyleController = Me.LayoutControl1
        Me.SearchBarButtonItem.TabIndex = 14
        Me.SearchBarButtonItem.Text = "Buscar"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem7, Me.SplitterItem1, Me.EmptySpaceItem1, Me.LayoutControlItem8, Me.LayoutControlItem10, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem9, Me.LayoutControlItem1, Me.EmptySpaceItem2})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(705, 378)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.DescargarFoliosBarButtonItem
        Me.LayoutControlItem2.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(125, 26)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.DevolverFoliosBarButtonItem
        Me.LayoutControlItem3.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(125, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(119, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.ComprarBarButtonItem
        Me.LayoutControlItem4.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(244, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(117, 26)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.PreviewBarButtonItem
        Me.LayoutControlItem7.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(372, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(103, 26)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 26)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(685, 10)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(361, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(11, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.Export2ExcelBarButtonItem
        Me.LayoutControlItem8.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(475, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(129, 26)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.SearchBarButtonItem
        Me.LayoutControlItem10.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(604, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(81, 26)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem5.Control = Me.CompradosTextEdit
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 36)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(685, 30)
        Me.LayoutControlItem5.Text = "Total de Folios"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(91, 16)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem6.Control = Me.ConsumidosTextEdit
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 66)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(685, 30)
        Me.LayoutControlItem6.Text = "Consumidos"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(91, 16)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem9.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem9.Control = Me.DisponiblesTextEdit
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(685, 30)
        Me.LayoutControlItem9.Text = "Disponibles"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(91, 16)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControl1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 167)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(685, 191)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 126)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(685, 41)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'CTRL_xFEC260010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "CTRL_xFEC260010"
        Me.Size = New System.Drawing.Size(705, 378)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FoliosRepositoryItemProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DisponiblesTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConsumidosTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CompradosTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DescargarFoliosBarButtonItem As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents DevolverFoliosBarButtonItem As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ComprarBarButtonItem As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PreviewBarButtonItem As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents Export2ExcelBarButtonItem As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SearchBarButtonItem As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CompradosTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ConsumidosTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DisponiblesTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnFechaCompra As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnCantidad As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSerialKeyDET As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FoliosRepositoryItemProgressBar As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnApprovalYear As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnApprovalNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFirstFolio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnLastFolio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
