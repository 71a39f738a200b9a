Namespace Controles
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CTRL_Certificados
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CTRL_Certificados))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.SearchBarButtonItem = New DevExpress.XtraEditors.SimpleButton()
        Me.bbtnExportar = New DevExpress.XtraEditors.SimpleButton()
        Me.BarLargeButtonItemListadoSAT = New DevExpress.XtraEditors.SimpleButton()
        Me.PreviewBarButtonItem = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCertfSAT = New DevExpress.XtraEditors.SimpleButton()
        Me.bbtnEliminar = New DevExpress.XtraEditors.SimpleButton()
        Me.bbtnActivar = New DevExpress.XtraEditors.SimpleButton()
        Me.bbtnAgregar = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumnId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSerial = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnFrom = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnTo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnActive = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.SplitterItem2 = New DevExpress.XtraLayout.SplitterItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.SearchBarButtonItem)
        Me.LayoutControl1.Controls.Add(Me.bbtnExportar)
        Me.LayoutControl1.Controls.Add(Me.BarLargeButtonItemListadoSAT)
        Me.LayoutControl1.Controls.Add(Me.PreviewBarButtonItem)
        Me.LayoutControl1.Controls.Add(Me.btnCertfSAT)
        Me.LayoutControl1.Controls.Add(Me.bbtnEliminar)
        Me.LayoutControl1.Controls.Add(Me.bbtnActivar)
        Me.LayoutControl1.Controls.Add(Me.bbtnAgregar)
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(840, 359)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'SearchBarButtonItem
        '
        Me.SearchBarButtonItem.ImageOptions.Image = CType(resources.GetObject("SearchBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.SearchBarButtonItem.Location = New System.Drawing.Point(757, 12)
        Me.SearchBarButtonItem.Name = "SearchBarButtonItem"
        Me.SearchBarButtonItem.Size = New System.Drawing.Size(71, 22)
        Me.SearchBarButtonItem.StyleController = Me.LayoutControl1
        Me.SearchBarButtonItem.TabIndex = 14
        Me.SearchBarButtonItem.Text = "Buscar"
        '
        'bbtnExportar
        '
        Me.bbtnExportar.ImageOptions.Image = CType(resources.GetObject("bbtnExportar.ImageOptions.Image"), System.Drawing.Image)
        Me.bbtnExportar.Location = New System.Drawing.Point(636, 12)
        Me.bbtnExportar.Name = "bbtnExportar"
        Me.bbtnExportar.Size = New System.Drawing.Size(117, 22)
        Me.bbtnExportar.StyleController = Me.LayoutControl1
        Me.bbtnExportar.TabIndex = 12
        Me.bbtnExportar.Text = "Exportar a Excel"
        '
        'BarLargeButtonItemListadoSAT
        '
        Me.BarLargeButtonItemListadoSAT.ImageOptions.Image = CType(resources.GetObject("BarLargeButtonItemListadoSAT.ImageOptions.Image"), System.Drawing.Image)
        Me.BarLargeButtonItemListadoSAT.Location = New System.Drawing.Point(435, 12)
        Me.BarLargeButtonItemListadoSAT.Name = "BarLargeButtonItemListadoSAT"
        Me.BarLargeButtonItemListadoSAT.Size = New System.Drawing.Size(91, 22)
        Me.BarLargeButtonItemListadoSAT.StyleController = Me.LayoutControl1
        Me.BarLargeButtonItemListadoSAT.TabIndex = 11
        Me.BarLargeButtonItemListadoSAT.Text = "Listado SAT"
        '
        'PreviewBarButtonItem
        '
        Me.PreviewBarButtonItem.ImageOptions.Image = CType(resources.GetObject("PreviewBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.PreviewBarButtonItem.Location = New System.Drawing.Point(540, 12)
        Me.PreviewBarButtonItem.Name = "PreviewBarButtonItem"
        Me.PreviewBarButtonItem.Size = New System.Drawing.Size(92, 22)
        Me.PreviewBarButtonItem.StyleController = Me.LayoutControl1
        Me.PreviewBarButtonItem.TabIndex = 13
        Me.PreviewBarButtonItem.Text = "VistaPrevia"
        '
        'btnCertfSAT
        '
        Me.btnCertfSAT.ImageOptions.Image = CType(resources.GetObject("btnCertfSAT.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCertfSAT.Location = New System.Drawing.Point(315, 12)
        Me.btnCertfSAT.Name = "btnCertfSAT"
        Me.btnCertfSAT.Size = New System.Drawing.Size(116, 22)
        Me.btnCertfSAT.StyleController = Me.LayoutControl1
        Me.btnCertfSAT.TabIndex = 10
        Me.btnCertfSAT.Text = "Certificado SAT"
        '
        'bbtnEliminar
        '
        Me.bbtnEliminar.ImageOptions.Image = CType(resources.GetObject("bbtnEliminar.ImageOptions.Image"), System.Drawing.Image)
        Me.bbtnEliminar.Location = New System.Drawing.Point(225, 12)
        Me.bbtnEliminar.Name = "bbtnEliminar"
        Me.bbtnEliminar.Size = New System.Drawing.Size(76, 22)
        Me.bbtnEliminar.StyleController = Me.LayoutControl1
        Me.bbtnEliminar.TabIndex = 8
        Me.bbtnEliminar.Text = "Eliminar"
        '
        'bbtnActivar
        '
        Me.bbtnActivar.ImageOptions.Image = CType(resources.GetObject("bbtnActivar.ImageOptions.Image"), System.Drawing.Image)
        Me.bbtnActivar.Location = New System.Drawing.Point(94, 12)
        Me.bbtnActivar.Name = "bbtnActivar"
        Me.bbtnActivar.Size = New System.Drawing.Size(127, 22)
        Me.bbtnActivar.StyleController = Me.LayoutControl1
        Me.bbtnActivar.TabIndex = 9
        Me.bbtnActivar.Text = "Activar/Desactivar"
        '
        'bbtnAgregar
        '
        Me.bbtnAgregar.ImageOptions.Image = CType(resources.GetObject("bbtnAgregar.ImageOptions.Image"), System.Drawing.Image)
        Me.bbtnAgregar.Location = New System.Drawing.Point(12, 12)
        Me.bbtnAgregar.Name = "bbtnAgregar"
        Me.bbtnAgregar.Size = New System.Drawing.Size(78, 22)
        Me.bbtnAgregar.StyleController = Me.LayoutControl1
        Me.bbtnAgregar.TabIndex = 7
        Me.bbtnAgregar.Text = "Agregar"
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(12, 48)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(816, 299)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnId, Me.GridColumnSerial, Me.GridColumnFrom, Me.GridColumnTo, Me.GridColumnActive})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsMenu.EnableFooterMenu = False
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
        'GridColumnSerial
        '
        Me.GridColumnSerial.Caption = "Serial"
        Me.GridColumnSerial.FieldName = "SerialNumber"
        Me.GridColumnSerial.Name = "GridColumnSerial"
        Me.GridColumnSerial.OptionsColumn.AllowEdit = False
        Me.GridColumnSerial.OptionsColumn.ReadOnly = True
        Me.GridColumnSerial.Visible = True
        Me.GridColumnSerial.VisibleIndex = 1
        '
        'GridColumnFrom
        '
        Me.GridColumnFrom.Caption = "Valido de :"
        Me.GridColumnFrom.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.GridColumnFrom.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumnFrom.FieldName = "ValidFrom"
        Me.GridColumnFrom.Name = "GridColumnFrom"
        Me.GridColumnFrom.OptionsColumn.AllowEdit = False
        Me.GridColumnFrom.OptionsColumn.ReadOnly = True
        Me.GridColumnFrom.Visible = True
        Me.GridColumnFrom.VisibleIndex = 2
        '
        'GridColumnTo
        '
        Me.GridColumnTo.Caption = "Valido hasta :"
        Me.GridColumnTo.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.GridColumnTo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumnTo.FieldName = "ValidTo"
        Me.GridColumnTo.Name = "GridColumnTo"
        Me.GridColumnTo.OptionsColumn.AllowEdit = False
        Me.GridColumnTo.OptionsColumn.ReadOnly = True
        Me.GridColumnTo.Visible = True
        Me.GridColumnTo.VisibleIndex = 3
        '
        'GridColumnActive
        '
        Me.GridColumnActive.Caption = "Activo"
        Me.GridColumnActive.FieldName = "Active"
        Me.GridColumnActive.Name = "GridColumnActive"
        Me.GridColumnActive.OptionsColumn.AllowEdit = False
        Me.GridColumnActive.OptionsColumn.ReadOnly = True
        Me.GridColumnActive.Visible = True
        Me.GridColumnActive.VisibleIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem10, Me.SplitterItem1, Me.SplitterItem2, Me.EmptySpaceItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(840, 359)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControl1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 36)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(820, 303)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.bbtnAgregar
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(82, 26)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.bbtnActivar
        Me.LayoutControlItem3.Location = New System.Drawing.Point(82, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(131, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.bbtnEliminar
        Me.LayoutControlItem4.Location = New System.Drawing.Point(213, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(80, 26)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnCertfSAT
        Me.LayoutControlItem5.Location = New System.Drawing.Point(303, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(120, 26)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BarLargeButtonItemListadoSAT
        Me.LayoutControlItem6.Location = New System.Drawing.Point(423, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(95, 26)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.PreviewBarButtonItem
        Me.LayoutControlItem7.Location = New System.Drawing.Point(528, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(96, 26)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.bbtnExportar
        Me.LayoutControlItem8.Location = New System.Drawing.Point(624, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(121, 26)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.SearchBarButtonItem
        Me.LayoutControlItem10.Location = New System.Drawing.Point(745, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(75, 26)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(293, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(10, 26)
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        Me.SplitterItem2.Location = New System.Drawing.Point(0, 26)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(820, 10)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(518, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'CTRL_xFEC230011
        '
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "CTRL_xFEC230011"
        Me.Size = New System.Drawing.Size(840, 359)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSerial As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFrom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnTo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnActive As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents bbtnAgregar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents bbtnActivar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents bbtnEliminar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCertfSAT As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BarLargeButtonItemListadoSAT As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents bbtnExportar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PreviewBarButtonItem As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SearchBarButtonItem As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents SplitterItem2 As DevExpress.XtraLayout.SplitterItem
End Class
End Namespace
