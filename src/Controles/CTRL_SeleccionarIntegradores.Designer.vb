Namespace Controles
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CTRL_SeleccionarIntegradores
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.TreeListSeries = New DevExpress.XtraTreeList.TreeList()
        Me.TreeListColumn1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListCapturas = New DevExpress.XtraTreeList.TreeList()
        Me.CapturasColumn = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.TreeListSeries, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeListCapturas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.TreeListSeries)
        Me.LayoutControl1.Controls.Add(Me.TreeListCapturas)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(706, 344)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'TreeListSeries
        '
        Me.TreeListSeries.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.TreeListColumn1})
        Me.TreeListSeries.Location = New System.Drawing.Point(355, 12)
        Me.TreeListSeries.Name = "TreeListSeries"
        Me.TreeListSeries.BeginUnboundLoad()
        Me.TreeListSeries.AppendNode(New Object() {"Serie Ingreso"}, -1, "SerieIngreso")
        Me.TreeListSeries.AppendNode(New Object() {"Serie Traslado"}, -1, "SerieTraslado")
        Me.TreeListSeries.EndUnboundLoad()
        Me.TreeListSeries.OptionsBehavior.ReadOnly = True
        Me.TreeListSeries.OptionsView.CheckBoxStyle = DevExpress.XtraTreeList.DefaultNodeCheckBoxStyle.Check
        Me.TreeListSeries.OptionsView.ShowIndicator = False
        Me.TreeListSeries.Size = New System.Drawing.Size(339, 320)
        Me.TreeListSeries.TabIndex = 8
        '
        'TreeListColumn1
        '
        Me.TreeListColumn1.Caption = "Series"
        Me.TreeListColumn1.FieldName = "Series"
        Me.TreeListColumn1.Name = "TreeListColumn1"
        Me.TreeListColumn1.Visible = True
        Me.TreeListColumn1.VisibleIndex = 0
        '
        'TreeListCapturas
        '
        Me.TreeListCapturas.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.CapturasColumn})
        Me.TreeListCapturas.Location = New System.Drawing.Point(12, 12)
        Me.TreeListCapturas.Name = "TreeListCapturas"
        Me.TreeListCapturas.BeginUnboundLoad()
        Me.TreeListCapturas.AppendNode(New Object() {"Propietario"}, -1, 0, 0, -1, System.Windows.Forms.CheckState.Unchecked, DevExpress.XtraTreeList.NodeCheckBoxStyle.[Radio], "Propietario")
        Me.TreeListCapturas.AppendNode(New Object() {"Transporte Propio"}, 0, "PropietarioTransportePropio")
        Me.TreeListCapturas.AppendNode(New Object() {"Prefactura Autotransp. Federal"}, 1, "CP_PTP_ATF_NAC")
        Me.TreeListCapturas.AppendNode(New Object() {"Prefactura Transp. Marítimo"}, 1, "CP_PTP_TM_NAC")
        Me.TreeListCapturas.AppendNode(New Object() {"Prefactura Transp. Aéreo"}, 1, "CP_PTP_TA_NAC")
        Me.TreeListCapturas.AppendNode(New Object() {"Prefactura Transp. Ferroviario"}, 1, "CP_PTP_TF_NAC")
        Me.TreeListCapturas.AppendNode(New Object() {"Transporte Contratado"}, 0, "PropietarioTransporteContratado")
        Me.TreeListCapturas.AppendNode(New Object() {"Prefactura Autotransp. Federal"}, 6, "CP_PTC_ATF_NAC")
        Me.TreeListCapturas.AppendNode(New Object() {"Prefactura Transp. Marítimo"}, 6, "CP_PTC_TM_NAC")
        Me.TreeListCapturas.AppendNode(New Object() {"Prefactura Transp. Aéreo"}, 6, "CP_PTC_TA_NAC")
        Me.TreeListCapturas.AppendNode(New Object() {"Prefactura Transp. Ferroviario"}, 6, "CP_PTC_TF_NAC")
        Me.TreeListCapturas.AppendNode(New Object() {"Proveedor de Logística"}, 0, "PropietarioProveedorLogistica")
        Me.TreeListCapturas.AppendNode(New Object() {"Prefactura Autotransp. Federal"}, 11, "CP_PPL_ATF_NAC")
        Me.TreeListCapturas.AppendNode(New Object() {"Prefactura Transp. Marítimo"}, 11, "CP_PPL_TM_NAC")
        Me.TreeListCapturas.AppendNode(New Object() {"Prefactura Transp. Aéreo"}, 11, "CP_PPL_TA_NAC")
        Me.TreeListCapturas.AppendNode(New Object() {"Prefactura Transp. Ferroviario"}, 11, "CP_PPL_TF_NAC")
        Me.TreeListCapturas.AppendNode(New Object() {"Transportista"}, -1, 0, 0, -1, System.Windows.Forms.CheckState.Unchecked, DevExpress.XtraTreeList.NodeCheckBoxStyle.[Radio], "Transportista")
        Me.TreeListCapturas.AppendNode(New Object() {"Transporte Propio"}, 16, "TransportistaTransportePropio")
        Me.TreeListCapturas.AppendNode(New Object() {"Prefactura Autotransp. Federal"}, 17, "CP_TTP_ATF_NAC")
        Me.TreeListCapturas.AppendNode(New Object() {"Prefactura Transp. Marítimo"}, 17, "CP_TTP_TM_NAC")
        Me.TreeListCapturas.AppendNode(New Object() {"Prefactura Transp. Aéreo"}, 17, "CP_TTP_TA_NAC")
        Me.TreeListCapturas.AppendNode(New Object() {"Prefactura Transp. Ferroviario"}, 17, "CP_TTP_TF_NAC")
        Me.TreeListCapturas.AppendNode(New Object() {"Logística"}, -1, 0, 0, -1, System.Windows.Forms.CheckState.Unchecked, DevExpress.XtraTreeList.NodeCheckBoxStyle.[Radio], "Intermediario")
        Me.TreeListCapturas.AppendNode(New Object() {"Transporte Contratado"}, 22, "LogisticaTransporteContratado")
        Me.TreeListCapturas.AppendNode(New Object() {"Prefactura Autotransp. Federal"}, 23, "CP_LTC_ATF_NAC")
        Me.TreeListCapturas.AppendNode(New Object() {"Prefactura Transp. Marítimo"}, 23, "CP_LTC_TM_NAC")
        Me.TreeListCapturas.AppendNode(New Object() {"Prefactura Transp. Aéreo"}, 23, "CP_LTC_TA_NAC")
        Me.TreeListCapturas.AppendNode(New Object() {"Prefactura Transp. Ferroviario"}, 23, "CP_LTC_TF_NAC")
        Me.TreeListCapturas.AppendNode(New Object() {"Import/Export"}, -1, 0, 0, -1, System.Windows.Forms.CheckState.Unchecked, DevExpress.XtraTreeList.NodeCheckBoxStyle.[Radio], "IE")
        Me.TreeListCapturas.AppendNode(New Object() {"Transporte Propio"}, 28, "IETransportePropio")
        Me.TreeListCapturas.AppendNode(New Object() {"Prefactura Autotransp. Federal"}, 29, 0, 0, -1, System.Windows.Forms.CheckState.Unchecked, DevExpress.XtraTreeList.NodeCheckBoxStyle.[Radio], "CP_IE_TP_ATF")
        Me.TreeListCapturas.AppendNode(New Object() {"Prefactura Transp. Marítimo"}, 29, 0, 0, -1, System.Windows.Forms.CheckState.Unchecked, DevExpress.XtraTreeList.NodeCheckBoxStyle.[Radio], "CP_IE_TP_TM")
        Me.TreeListCapturas.AppendNode(New Object() {"Prefactura Transp. Aéreo"}, 29, 0, 0, -1, System.Windows.Forms.CheckState.Unchecked, DevExpress.XtraTreeList.NodeCheckBoxStyle.[Radio], "CP_IE_TP_TA")
        Me.TreeListCapturas.AppendNode(New Object() {"Prefactura Transp. Ferroviario"}, 29, 0, 0, -1, System.Windows.Forms.CheckState.Unchecked, DevExpress.XtraTreeList.NodeCheckBoxStyle.[Radio], "CP_IE_TP_TF")
        Me.TreeListCapturas.AppendNode(New Object() {"Transporte Contratado"}, 28, "IETransporteContratado")
        Me.TreeListCapturas.AppendNode(New Object() {"Prefactura Autotransp. Federal"}, 34, "CP_IE_TC_ATF")
        Me.TreeListCapturas.AppendNode(New Object() {"Prefactura Transp. Marítimo"}, 34, "CP_IE_TC_TM")
        Me.TreeListCapturas.AppendNode(New Object() {"Prefactura Transp. Aéreo"}, 34, "CP_IE_TC_TA")
        Me.TreeListCapturas.AppendNode(New Object() {"Prefactura Transp. Ferroviario"}, 34, "CP_IE_TC_TF")
        Me.TreeListCapturas.EndUnboundLoad()
        Me.TreeListCapturas.OptionsBehavior.ReadOnly = True
        Me.TreeListCapturas.OptionsView.CheckBoxStyle = DevExpress.XtraTreeList.DefaultNodeCheckBoxStyle.Check
        Me.TreeListCapturas.OptionsView.ShowIndicator = False
        Me.TreeListCapturas.Size = New System.Drawing.Size(339, 320)
        Me.TreeListCapturas.TabIndex = 6
        '
        'CapturasColumn
        '
        Me.CapturasColumn.Caption = "Capturas"
        Me.CapturasColumn.FieldName = "TreeListColumnCaptura"
        Me.CapturasColumn.Name = "CapturasColumn"
        Me.CapturasColumn.Visible = True
        Me.CapturasColumn.VisibleIndex = 0
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem2})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(706, 344)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.TreeListSeries
        Me.LayoutControlItem4.Location = New System.Drawing.Point(343, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(343, 324)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.TreeListCapturas
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(343, 324)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'CTRL_CrearIntegradores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "CTRL_CrearIntegradores"
        Me.Size = New System.Drawing.Size(706, 344)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.TreeListSeries, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeListCapturas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TreeListCapturas As DevExpress.XtraTreeList.TreeList
    Friend WithEvents CapturasColumn As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TreeListSeries As DevExpress.XtraTreeList.TreeList
    Friend WithEvents TreeListColumn1 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
