Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContainerForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ContainerForm))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.NumPrecintoTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MatriculaContenedorTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TipoContenedorButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TipoContenedorLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.MatriculaLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NumPrecintoLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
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
        CType(Me.NumPrecintoTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MatriculaContenedorTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TipoContenedorButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TipoContenedorLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MatriculaLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumPrecintoLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.RibbonControl.Size = New System.Drawing.Size(386, 141)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.LayoutControl1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 141)
        Me.ClientPanel.Size = New System.Drawing.Size(386, 106)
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
        Me.LayoutControl1.Controls.Add(Me.NumPrecintoTextEdit)
        Me.LayoutControl1.Controls.Add(Me.MatriculaContenedorTextEdit)
        Me.LayoutControl1.Controls.Add(Me.TipoContenedorButtonEdit)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(386, 106)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'NumPrecintoTextEdit
        '
        Me.NumPrecintoTextEdit.Location = New System.Drawing.Point(118, 60)
        Me.NumPrecintoTextEdit.MenuManager = Me.RibbonControl
        Me.NumPrecintoTextEdit.Name = "NumPrecintoTextEdit"
        Me.NumPrecintoTextEdit.Size = New System.Drawing.Size(256, 20)
        Me.NumPrecintoTextEdit.StyleController = Me.LayoutControl1
        Me.NumPrecintoTextEdit.TabIndex = 6
        '
        'MatriculaContenedorTextEdit
        '
        Me.MatriculaContenedorTextEdit.Location = New System.Drawing.Point(118, 36)
        Me.MatriculaContenedorTextEdit.MenuManager = Me.RibbonControl
        Me.MatriculaContenedorTextEdit.Name = "MatriculaContenedorTextEdit"
        Me.MatriculaContenedorTextEdit.Size = New System.Drawing.Size(256, 20)
        Me.MatriculaContenedorTextEdit.StyleController = Me.LayoutControl1
        Me.MatriculaContenedorTextEdit.TabIndex = 5
        '
        'TipoContenedorButtonEdit
        '
        Me.TipoContenedorButtonEdit.Location = New System.Drawing.Point(118, 12)
        Me.TipoContenedorButtonEdit.MenuManager = Me.RibbonControl
        Me.TipoContenedorButtonEdit.Name = "TipoContenedorButtonEdit"
        Me.TipoContenedorButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TipoContenedorButtonEdit.Size = New System.Drawing.Size(256, 20)
        Me.TipoContenedorButtonEdit.StyleController = Me.LayoutControl1
        Me.TipoContenedorButtonEdit.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TipoContenedorLayoutControlItem, Me.EmptySpaceItem1, Me.MatriculaLayoutControlItem, Me.NumPrecintoLayoutControlItem})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(386, 106)
        Me.Root.TextVisible = False
        '
        'TipoContenedorLayoutControlItem
        '
        Me.TipoContenedorLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.TipoContenedorLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TipoContenedorLayoutControlItem.Control = Me.TipoContenedorButtonEdit
        Me.TipoContenedorLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.TipoContenedorLayoutControlItem.Name = "TipoContenedorLayoutControlItem"
        Me.TipoContenedorLayoutControlItem.Size = New System.Drawing.Size(366, 24)
        Me.TipoContenedorLayoutControlItem.Text = "Tipo Contenedor"
        Me.TipoContenedorLayoutControlItem.TextSize = New System.Drawing.Size(103, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(366, 14)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'MatriculaLayoutControlItem
        '
        Me.MatriculaLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.MatriculaLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.MatriculaLayoutControlItem.Control = Me.MatriculaContenedorTextEdit
        Me.MatriculaLayoutControlItem.Location = New System.Drawing.Point(0, 24)
        Me.MatriculaLayoutControlItem.Name = "MatriculaLayoutControlItem"
        Me.MatriculaLayoutControlItem.Size = New System.Drawing.Size(366, 24)
        Me.MatriculaLayoutControlItem.Text = "Matrícula Contenedor"
        Me.MatriculaLayoutControlItem.TextSize = New System.Drawing.Size(103, 13)
        '
        'NumPrecintoLayoutControlItem
        '
        Me.NumPrecintoLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.NumPrecintoLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NumPrecintoLayoutControlItem.Control = Me.NumPrecintoTextEdit
        Me.NumPrecintoLayoutControlItem.Location = New System.Drawing.Point(0, 48)
        Me.NumPrecintoLayoutControlItem.Name = "NumPrecintoLayoutControlItem"
        Me.NumPrecintoLayoutControlItem.Size = New System.Drawing.Size(366, 24)
        Me.NumPrecintoLayoutControlItem.Text = "Núm. Precinto"
        Me.NumPrecintoLayoutControlItem.TextSize = New System.Drawing.Size(103, 13)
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
        'ContainerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(386, 271)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.IconOptions.Icon = CType(resources.GetObject("xCPC250010.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "xCPC250010"
        Me.Text = "CONTENEDOR"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.NumPrecintoTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MatriculaContenedorTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TipoContenedorButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TipoContenedorLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MatriculaLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumPrecintoLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents AceptarBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents NumPrecintoTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MatriculaContenedorTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TipoContenedorButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents TipoContenedorLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents MatriculaLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NumPrecintoLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
