Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RightOfWayForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RightOfWayForm))
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.AceptarBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.KilometrajePagadoSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.TipoDerechoDePasoButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TipoDerechoDePasoLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.KilometrajePagadoLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.KilometrajePagadoSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TipoDerechoDePasoButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TipoDerechoDePasoLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KilometrajePagadoLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationButtonImageOptions.Image = CType(resources.GetObject("RibbonControl.ApplicationButtonImageOptions.Image"), System.Drawing.Image)
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.AceptarBarButtonItem})
        Me.RibbonControl.MaxItemId = 10
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.SearchEditItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.RibbonControl.SearchEditItem.EditWidth = 150
        Me.RibbonControl.SearchEditItem.Id = -5000
        Me.RibbonControl.SearchEditItem.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl.Size = New System.Drawing.Size(348, 141)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.LayoutControl1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 141)
        Me.ClientPanel.Size = New System.Drawing.Size(348, 77)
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
        Me.LayoutControl1.Controls.Add(Me.KilometrajePagadoSpinEdit)
        Me.LayoutControl1.Controls.Add(Me.TipoDerechoDePasoButtonEdit)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(348, 77)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'KilometrajePagadoSpinEdit
        '
        Me.KilometrajePagadoSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.KilometrajePagadoSpinEdit.Location = New System.Drawing.Point(119, 36)
        Me.KilometrajePagadoSpinEdit.MenuManager = Me.RibbonControl
        Me.KilometrajePagadoSpinEdit.Name = "KilometrajePagadoSpinEdit"
        Me.KilometrajePagadoSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.KilometrajePagadoSpinEdit.Size = New System.Drawing.Size(217, 20)
        Me.KilometrajePagadoSpinEdit.StyleController = Me.LayoutControl1
        Me.KilometrajePagadoSpinEdit.TabIndex = 5
        '
        'TipoDerechoDePasoButtonEdit
        '
        Me.TipoDerechoDePasoButtonEdit.Location = New System.Drawing.Point(119, 12)
        Me.TipoDerechoDePasoButtonEdit.MenuManager = Me.RibbonControl
        Me.TipoDerechoDePasoButtonEdit.Name = "TipoDerechoDePasoButtonEdit"
        Me.TipoDerechoDePasoButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TipoDerechoDePasoButtonEdit.Size = New System.Drawing.Size(217, 20)
        Me.TipoDerechoDePasoButtonEdit.StyleController = Me.LayoutControl1
        Me.TipoDerechoDePasoButtonEdit.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TipoDerechoDePasoLayoutControlItem, Me.KilometrajePagadoLayoutControlItem})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(348, 77)
        Me.Root.TextVisible = False
        '
        'TipoDerechoDePasoLayoutControlItem
        '
        Me.TipoDerechoDePasoLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.TipoDerechoDePasoLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TipoDerechoDePasoLayoutControlItem.Control = Me.TipoDerechoDePasoButtonEdit
        Me.TipoDerechoDePasoLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.TipoDerechoDePasoLayoutControlItem.Name = "TipoDerechoDePasoLayoutControlItem"
        Me.TipoDerechoDePasoLayoutControlItem.Size = New System.Drawing.Size(328, 24)
        Me.TipoDerechoDePasoLayoutControlItem.Text = "Tipo Derecho de Paso"
        Me.TipoDerechoDePasoLayoutControlItem.TextSize = New System.Drawing.Size(104, 13)
        '
        'KilometrajePagadoLayoutControlItem
        '
        Me.KilometrajePagadoLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.KilometrajePagadoLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.KilometrajePagadoLayoutControlItem.Control = Me.KilometrajePagadoSpinEdit
        Me.KilometrajePagadoLayoutControlItem.Location = New System.Drawing.Point(0, 24)
        Me.KilometrajePagadoLayoutControlItem.Name = "KilometrajePagadoLayoutControlItem"
        Me.KilometrajePagadoLayoutControlItem.Size = New System.Drawing.Size(328, 33)
        Me.KilometrajePagadoLayoutControlItem.Text = "Kilometraje Pagado"
        Me.KilometrajePagadoLayoutControlItem.TextSize = New System.Drawing.Size(104, 13)
        '
        'RightOfWayForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(348, 242)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.IconOptions.Icon = CType(resources.GetObject("xCPC260010.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RightOfWayForm"
        Me.Text = "DERECHO DE PASO"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.KilometrajePagadoSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TipoDerechoDePasoButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TipoDerechoDePasoLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KilometrajePagadoLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents AceptarBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents KilometrajePagadoSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents TipoDerechoDePasoButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TipoDerechoDePasoLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents KilometrajePagadoLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
