Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class IntegratorWizardForm
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IntegratorWizardForm))
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.CtrL_CrearIntegradores1 = New CartaPorte.Controles.CTRL_CrearIntegradores()
        Me.CtrL_SeleccionarIntegradores1 = New CartaPorte.Controles.CTRL_SeleccionarIntegradores()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.CapturaSerieLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ProgresoLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CapturaSerieLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgresoLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationButtonImageOptions.Image = CType(resources.GetObject("RibbonControl.ApplicationButtonImageOptions.Image"), System.Drawing.Image)
        '
        '
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1})
        Me.RibbonControl.MaxItemId = 11
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        '
        '
        '
        Me.RibbonControl.SearchEditItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.RibbonControl.SearchEditItem.EditWidth = 150
        Me.RibbonControl.SearchEditItem.Id = -5000
        Me.RibbonControl.SearchEditItem.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl.Size = New System.Drawing.Size(800, 130)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.LayoutControl1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 130)
        Me.ClientPanel.Size = New System.Drawing.Size(800, 289)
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
        Me.RibbonPage1.Text = "Principal"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Opciones"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Crear"
        Me.BarButtonItem1.Id = 10
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.CtrL_CrearIntegradores1)
        Me.LayoutControl1.Controls.Add(Me.CtrL_SeleccionarIntegradores1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(800, 289)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'CtrL_CrearIntegradores1
        '
        Me.CtrL_CrearIntegradores1.Location = New System.Drawing.Point(12, 146)
        Me.CtrL_CrearIntegradores1.Name = "CtrL_CrearIntegradores1"
        Me.CtrL_CrearIntegradores1.ProcessTable = Nothing
        Me.CtrL_CrearIntegradores1.Size = New System.Drawing.Size(776, 131)
        Me.CtrL_CrearIntegradores1.TabIndex = 5
        '
        'CtrL_SeleccionarIntegradores1
        '
        Me.CtrL_SeleccionarIntegradores1.Location = New System.Drawing.Point(12, 12)
        Me.CtrL_SeleccionarIntegradores1.Name = "CtrL_SeleccionarIntegradores1"
        Me.CtrL_SeleccionarIntegradores1.Size = New System.Drawing.Size(776, 130)
        Me.CtrL_SeleccionarIntegradores1.TabIndex = 4
        Me.CtrL_SeleccionarIntegradores1.TreeList = Nothing
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.CapturaSerieLayoutControlItem, Me.ProgresoLayoutControlItem})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(800, 289)
        Me.Root.TextVisible = False
        '
        'CapturaSerieLayoutControlItem
        '
        Me.CapturaSerieLayoutControlItem.Control = Me.CtrL_SeleccionarIntegradores1
        Me.CapturaSerieLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.CapturaSerieLayoutControlItem.Name = "CapturaSerieLayoutControlItem"
        Me.CapturaSerieLayoutControlItem.Size = New System.Drawing.Size(780, 134)
        Me.CapturaSerieLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CapturaSerieLayoutControlItem.TextVisible = False
        '
        'ProgresoLayoutControlItem
        '
        Me.ProgresoLayoutControlItem.Control = Me.CtrL_CrearIntegradores1
        Me.ProgresoLayoutControlItem.Location = New System.Drawing.Point(0, 134)
        Me.ProgresoLayoutControlItem.Name = "ProgresoLayoutControlItem"
        Me.ProgresoLayoutControlItem.Size = New System.Drawing.Size(780, 135)
        Me.ProgresoLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ProgresoLayoutControlItem.TextVisible = False
        Me.ProgresoLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'IntegratorWizardForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.IconOptions.Icon = CType(resources.GetObject("xCPC420010.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "xCPC420010"
        Me.Text = "xCPC420010"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CapturaSerieLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgresoLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents CtrL_SeleccionarIntegradores1 As CartaPorte.Controles.CTRL_SeleccionarIntegradores
    Friend WithEvents CapturaSerieLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CtrL_CrearIntegradores1 As CartaPorte.Controles.CTRL_CrearIntegradores
    Friend WithEvents ProgresoLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
