Namespace Controles
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CTRL_Series
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl esreemplaza a Dispose para limpiar la lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CTRL_Series))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumnId = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnSerie = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnTipo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnBook = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnFolioActual = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnActivo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.FoliosRepositoryItemProgressBar = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumnApprovalYear = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnApprovalNumber = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnFirstFolio = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnLastFolio = New DevExpress.XtraGrid.Columns.GridColumn
        Me.AgregarBarButtonItem = New DevExpress.XtraEditors.SimpleButton
        Me.PreviewBarButtonItem = New DevExpress.XtraEditors.SimpleButton
        Me.Export2ExcelBarButtonItem = New DevExpress.XtraEditors.SimpleButton
        Me.SearchBarButtonItem = New DevExpress.XtraEditors.SimpleButton
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.SplitterItem2 = New DevExpress.XtraLayout.SplitterItem
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FoliosRepositoryItemProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Controls.Add(Me.AgregarBarButtonItem)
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
        Me.GridControl1.Location = New System.Drawing.Point(12, 48)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.FoliosRepositoryItemProgressBar, Me.RepositoryItemTextEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(681, 318)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView2})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnId, Me.GridColumnSerie, Me.GridColumnTipo, Me.GridColumnBook, Me.GridColumnFolioActual, Me.GridColumnActivo})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumnId
        '
        Me.GridColumnId.Caption = "Id"
        Me.GridColumnId.FieldName = "NUM_DOC"
        Me.GridColumnId.Name = "GridColumnId"
        Me.GridColumnId.OptionsColumn.AllowEdit = False
        Me.GridColumnId.OptionsColumn.ReadOnly = True
        Me.GridColumnId.Visible = True
        Me.GridColumnId.VisibleIndex = 0
        '
        'GridColumnSerie
        '
        Me.GridColumnSerie.Caption = "Serie"
        Me.GridColumnSerie.FieldName = "Series"
        Me.GridColumnSerie.Name = "GridColumnSerie"
        Me.GridColumnSerie.OptionsColumn.AllowEdit = False
        Me.GridColumnSerie.OptionsColumn.ReadOnly = True
        Me.GridColumnSerie.Visible = True
        Me.GridColumnSerie.VisibleIndex = 1
        '
        'GridColumnTipo
        '
        Me.GridColumnTipo.Caption = "Tipo"
        Me.GridColumnTipo.FieldName = "OperationType"
        Me.GridColumnTipo.Name = "GridColumnTipo"
        Me.GridColumnTipo.OptionsColumn.AllowEdit = False
        Me.GridColumnTipo.OptionsColumn.ReadOnly = True
        Me.GridColumnTipo.Visible = True
        Me.GridColumnTipo.VisibleIndex = 2
        '
        'GridColumnBook
        '
        Me.GridColumnBook.Caption = "Id Book"
        Me.GridColumnBook.FieldName = "BookId"
        Me.GridColumnBook.Name = "GridColumnBook"
        Me.GridColumnBook.OptionsColumn.AllowEdit = False
        Me.GridColumnBook.OptionsColumn.ReadOnly = True
        Me.GridColumnBook.Visible = True
        Me.GridColumnBook.VisibleIndex = 3
        '
        'GridColumnFolioActual
        '
        Me.GridColumnFolioActual.Caption = "Folio Actual"
        Me.GridColumnFolioActual.FieldName = "NextFolio"
        Me.GridColumnFolioActual.Name = "GridColumnFolioActual"
        Me.GridColumnFolioActual.OptionsColumn.AllowEdit = False
        Me.GridColumnFolioActual.OptionsColumn.ReadOnly = True
        Me.GridColumnFolioActual.Visible = True
        Me.GridColumnFolioActual.VisibleIndex = 4
        '
        'GridColumnActivo
        '
        Me.GridColumnActivo.Caption = "Activo"
        Me.GridColumnActivo.FieldName = "Active"
        Me.GridColumnActivo.Name = "GridColumnActivo"
        Me.GridColumnActivo.OptionsColumn.AllowEdit = False
        Me.GridColumnActivo.OptionsColumn.ReadOnly = True
        Me.GridColumnActivo.Visible = True
        Me.GridColumnActivo.VisibleIndex = 5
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
        'AgregarBarButtonItem
        '
        Me.AgregarBarButtonItem.ImageOptions.Image = CType(resources.GetObject("AgregarBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.AgregarBarButtonItem.Location = New System.Drawing.Point(12, 12)
        Me.AgregarBarButtonItem.Margin = New System.Windows.Forms.Padding(0)
        Me.AgregarBarButtonItem.Name = "AgregarBarButtonItem"
        Me.AgregarBarButtonItem.Size = New System.Drawing.Size(65, 22)
        Me.AgregarBarButtonItem.StyleController = Me.LayoutControl1
        Me.AgregarBarButtonItem.TabIndex = 7
        Me.AgregarBarButtonItem.Text = "Agregar"
        '
        'PreviewBarButtonItem
        '
        Me.PreviewBarButtonItem.ImageOptions.Image = CType(resources.GetObject("PreviewBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.PreviewBarButtonItem.Location = New System.Drawing.Point(91, 12)
        Me.PreviewBarButtonItem.Name = "PreviewBarButtonItem"
        Me.PreviewBarButtonItem.Size = New System.Drawing.Size(91, 22)
        Me.PreviewBarButtonItem.StyleController = Me.LayoutControl1
        Me.PreviewBarButtonItem.TabIndex = 13
        Me.PreviewBarButtonItem.Text = "VistaPrevia"
        '
        'Export2ExcelBarButtonItem
        '
        Me.Export2ExcelBarButtonItem.ImageOptions.Image = CType(resources.GetObject("Export2ExcelBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.Export2ExcelBarButtonItem.Location = New System.Drawing.Point(186, 12)
        Me.Export2ExcelBarButtonItem.Name = "Export2ExcelBarButtonItem"
        Me.Export2ExcelBarButtonItem.Size = New System.Drawing.Size(106, 22)
        Me.Export2ExcelBarButtonItem.StyleController = Me.LayoutControl1
        Me.Export2ExcelBarButtonItem.TabIndex = 12
        Me.Export2ExcelBarButtonItem.Text = "Exportar a Excel"
        '
        'SearchBarButtonItem
        '
        Me.SearchBarButtonItem.ImageOptions.Image = CType(resources.GetObject("SearchBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.SearchBarButtonItem.Location = New System.Drawing.Point(296, 12)
        Me.SearchBarButtonItem.Name = "SearchBarButtonItem"
        Me.SearchBarButtonItem.Size = New System.Drawing.Size(58, 22)
        Me.SearchBarButtonItem.StyleController = Me.LayoutControl1
        Me.SearchBarButtonItem.TabIndex = 14
        Me.SearchBarButtonItem.Text = "Buscar"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem7, Me.SplitterItem1, Me.LayoutControlItem8, Me.LayoutControlItem10, Me.EmptySpaceItem1, Me.SplitterItem2})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(705, 378)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControl1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 36)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(685, 322)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.AgregarBarButtonItem
        Me.LayoutControlItem2.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.PreviewBarButtonItem
        Me.LayoutControlItem7.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(79, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(95, 26)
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
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.Export2ExcelBarButtonItem
        Me.LayoutControlItem8.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(174, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(110, 26)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.SearchBarButtonItem
        Me.LayoutControlItem10.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(284, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(62, 26)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(346, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(339, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        Me.SplitterItem2.Location = New System.Drawing.Point(69, 0)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(10, 26)
        '
        'CTRL_xFEC240012
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "CTRL_xFEC240012"
        Me.Size = New System.Drawing.Size(705, 378)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FoliosRepositoryItemProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSerie As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnTipo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnBook As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFolioActual As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnActivo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FoliosRepositoryItemProgressBar As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnApprovalYear As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnApprovalNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFirstFolio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnLastFolio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AgregarBarButtonItem As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PreviewBarButtonItem As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents Export2ExcelBarButtonItem As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SearchBarButtonItem As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SplitterItem2 As DevExpress.XtraLayout.SplitterItem
End Class
End Namespace
