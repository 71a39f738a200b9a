Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PendingEmissionForm
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.EmitirBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ActualizarBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.PendientesGridControl = New DevExpress.XtraGrid.GridControl()
        Me.PendientesGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.IdGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SerieGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FechaGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RfcGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ReceptorGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MonedaGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TotalGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.PendientesGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PendientesGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.EmitirBarButtonItem, Me.ActualizarBarButtonItem})
        Me.RibbonControl.MaxItemId = 12
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(780, 141)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.LayoutControl1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 141)
        Me.ClientPanel.Size = New System.Drawing.Size(780, 395)
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Pendientes por emitir"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.EmitirBarButtonItem)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.ActualizarBarButtonItem)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "General"
        '
        'EmitirBarButtonItem
        '
        Me.EmitirBarButtonItem.Caption = "Emitir"
        Me.EmitirBarButtonItem.Id = 10
        Me.EmitirBarButtonItem.Name = "EmitirBarButtonItem"
        '
        'ActualizarBarButtonItem
        '
        Me.ActualizarBarButtonItem.Caption = "Actualizar"
        Me.ActualizarBarButtonItem.Id = 11
        Me.ActualizarBarButtonItem.Name = "ActualizarBarButtonItem"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.PendientesGridControl)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(780, 395)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'PendientesGridControl
        '
        Me.PendientesGridControl.Location = New System.Drawing.Point(12, 12)
        Me.PendientesGridControl.MainView = Me.PendientesGridView
        Me.PendientesGridControl.MenuManager = Me.RibbonControl
        Me.PendientesGridControl.Name = "PendientesGridControl"
        Me.PendientesGridControl.Size = New System.Drawing.Size(756, 371)
        Me.PendientesGridControl.TabIndex = 4
        Me.PendientesGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.PendientesGridView})
        '
        'PendientesGridView
        '
        Me.PendientesGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.IdGridColumn, Me.SerieGridColumn, Me.FechaGridColumn, Me.RfcGridColumn, Me.ReceptorGridColumn, Me.MonedaGridColumn, Me.TotalGridColumn})
        Me.PendientesGridView.GridControl = Me.PendientesGridControl
        Me.PendientesGridView.Name = "PendientesGridView"
        Me.PendientesGridView.OptionsBehavior.Editable = False
        Me.PendientesGridView.OptionsView.ColumnAutoWidth = False
        Me.PendientesGridView.OptionsView.ShowGroupPanel = False
        '
        'IdGridColumn
        '
        Me.IdGridColumn.Caption = "Prefactura"
        Me.IdGridColumn.FieldName = "Id"
        Me.IdGridColumn.Name = "IdGridColumn"
        Me.IdGridColumn.Visible = True
        Me.IdGridColumn.VisibleIndex = 0
        Me.IdGridColumn.Width = 70
        '
        'SerieGridColumn
        '
        Me.SerieGridColumn.Caption = "Serie"
        Me.SerieGridColumn.FieldName = "Serie"
        Me.SerieGridColumn.Name = "SerieGridColumn"
        Me.SerieGridColumn.Visible = True
        Me.SerieGridColumn.VisibleIndex = 1
        Me.SerieGridColumn.Width = 70
        '
        'FechaGridColumn
        '
        Me.FechaGridColumn.Caption = "Fecha"
        Me.FechaGridColumn.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm"
        Me.FechaGridColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FechaGridColumn.FieldName = "FechaCreacion"
        Me.FechaGridColumn.Name = "FechaGridColumn"
        Me.FechaGridColumn.Visible = True
        Me.FechaGridColumn.VisibleIndex = 2
        Me.FechaGridColumn.Width = 110
        '
        'RfcGridColumn
        '
        Me.RfcGridColumn.Caption = "RFC receptor"
        Me.RfcGridColumn.FieldName = "RecRfc"
        Me.RfcGridColumn.Name = "RfcGridColumn"
        Me.RfcGridColumn.Visible = True
        Me.RfcGridColumn.VisibleIndex = 3
        Me.RfcGridColumn.Width = 110
        '
        'ReceptorGridColumn
        '
        Me.ReceptorGridColumn.Caption = "Receptor"
        Me.ReceptorGridColumn.FieldName = "RecRazonSocial"
        Me.ReceptorGridColumn.Name = "ReceptorGridColumn"
        Me.ReceptorGridColumn.Visible = True
        Me.ReceptorGridColumn.VisibleIndex = 4
        Me.ReceptorGridColumn.Width = 220
        '
        'MonedaGridColumn
        '
        Me.MonedaGridColumn.Caption = "Moneda"
        Me.MonedaGridColumn.FieldName = "Moneda"
        Me.MonedaGridColumn.Name = "MonedaGridColumn"
        Me.MonedaGridColumn.Visible = True
        Me.MonedaGridColumn.VisibleIndex = 5
        Me.MonedaGridColumn.Width = 60
        '
        'TotalGridColumn
        '
        Me.TotalGridColumn.Caption = "Total"
        Me.TotalGridColumn.DisplayFormat.FormatString = "n2"
        Me.TotalGridColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TotalGridColumn.FieldName = "TotalImporte"
        Me.TotalGridColumn.Name = "TotalGridColumn"
        Me.TotalGridColumn.Visible = True
        Me.TotalGridColumn.VisibleIndex = 6
        Me.TotalGridColumn.Width = 100
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(780, 395)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.PendientesGridControl
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(760, 375)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'PendingEmissionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 500)
        Me.Name = "PendingEmissionForm"
        Me.Text = "Pendientes por emitir"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.PendientesGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PendientesGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents EmitirBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ActualizarBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents PendientesGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents PendientesGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents IdGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SerieGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FechaGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RfcGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ReceptorGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MonedaGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TotalGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
