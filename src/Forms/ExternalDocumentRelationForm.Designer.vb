Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExternalDocumentRelationForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExternalDocumentRelationForm))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.ReceptorRFCTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReceptorNameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.UUIDTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MonedaTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SubTotalTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.IVATextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TotalTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MontoTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CancelarSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AceptarSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ReceptorRFCLC = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ReceptorNameLC = New DevExpress.XtraLayout.LayoutControlItem()
        Me.MonedaLC = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SubTotalLC = New DevExpress.XtraLayout.LayoutControlItem()
        Me.IVALC = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TotalLC = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.UUIDLC = New DevExpress.XtraLayout.LayoutControlItem()
        Me.MontoLC = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.ReceptorRFCTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceptorNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UUIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MonedaTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubTotalTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IVATextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MontoTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceptorRFCLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceptorNameLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MonedaLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubTotalLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IVALC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UUIDLC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MontoLC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'RibbonControl
        Me.RibbonControl.ApplicationButtonImageOptions.Image = CType(resources.GetObject("RibbonControl.ApplicationButtonImageOptions.Image"), System.Drawing.Image)
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.SearchEditItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.RibbonControl.SearchEditItem.EditWidth = 150
        Me.RibbonControl.SearchEditItem.Id = -5000
        Me.RibbonControl.SearchEditItem.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl.Size = New System.Drawing.Size(479, 49)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        'ClientPanel
        Me.ClientPanel.Controls.Add(Me.LayoutControl1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 49)
        Me.ClientPanel.Size = New System.Drawing.Size(479, 271)
        'GeneralSmallImageCollection
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "exit_24_hot.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "user_32.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "win_32_hot.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "Help.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(4, "1412975925_Revert.png")
        'LayoutControl1
        Me.LayoutControl1.Controls.Add(Me.ReceptorRFCTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ReceptorNameTextEdit)
        Me.LayoutControl1.Controls.Add(Me.UUIDTextEdit)
        Me.LayoutControl1.Controls.Add(Me.MonedaTextEdit)
        Me.LayoutControl1.Controls.Add(Me.SubTotalTextEdit)
        Me.LayoutControl1.Controls.Add(Me.IVATextEdit)
        Me.LayoutControl1.Controls.Add(Me.TotalTextEdit)
        Me.LayoutControl1.Controls.Add(Me.MontoTextEdit)
        Me.LayoutControl1.Controls.Add(Me.CancelarSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.AceptarSimpleButton)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(479, 271)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        'ReceptorRFCTextEdit
        Me.ReceptorRFCTextEdit.Location = New System.Drawing.Point(113, 36)
        Me.ReceptorRFCTextEdit.MenuManager = Me.RibbonControl
        Me.ReceptorRFCTextEdit.Name = "ReceptorRFCTextEdit"
        Me.ReceptorRFCTextEdit.Size = New System.Drawing.Size(354, 20)
        Me.ReceptorRFCTextEdit.StyleController = Me.LayoutControl1
        Me.ReceptorRFCTextEdit.TabIndex = 4
        'ReceptorNameTextEdit
        Me.ReceptorNameTextEdit.Location = New System.Drawing.Point(113, 60)
        Me.ReceptorNameTextEdit.MenuManager = Me.RibbonControl
        Me.ReceptorNameTextEdit.Name = "ReceptorNameTextEdit"
        Me.ReceptorNameTextEdit.Size = New System.Drawing.Size(354, 20)
        Me.ReceptorNameTextEdit.StyleController = Me.LayoutControl1
        Me.ReceptorNameTextEdit.TabIndex = 5
        'UUIDTextEdit
        Me.UUIDTextEdit.Location = New System.Drawing.Point(113, 12)
        Me.UUIDTextEdit.MenuManager = Me.RibbonControl
        Me.UUIDTextEdit.Name = "UUIDTextEdit"
        Me.UUIDTextEdit.Size = New System.Drawing.Size(354, 20)
        Me.UUIDTextEdit.StyleController = Me.LayoutControl1
        Me.UUIDTextEdit.TabIndex = 6
        'MonedaTextEdit
        Me.MonedaTextEdit.Location = New System.Drawing.Point(113, 84)
        Me.MonedaTextEdit.MenuManager = Me.RibbonControl
        Me.MonedaTextEdit.Name = "MonedaTextEdit"
        Me.MonedaTextEdit.Size = New System.Drawing.Size(354, 20)
        Me.MonedaTextEdit.StyleController = Me.LayoutControl1
        Me.MonedaTextEdit.TabIndex = 7
        'SubTotalTextEdit
        Me.SubTotalTextEdit.Location = New System.Drawing.Point(113, 108)
        Me.SubTotalTextEdit.MenuManager = Me.RibbonControl
        Me.SubTotalTextEdit.Name = "SubTotalTextEdit"
        Me.SubTotalTextEdit.Size = New System.Drawing.Size(354, 20)
        Me.SubTotalTextEdit.StyleController = Me.LayoutControl1
        Me.SubTotalTextEdit.TabIndex = 9
        'IVATextEdit
        Me.IVATextEdit.Location = New System.Drawing.Point(113, 132)
        Me.IVATextEdit.MenuManager = Me.RibbonControl
        Me.IVATextEdit.Name = "IVATextEdit"
        Me.IVATextEdit.Size = New System.Drawing.Size(354, 20)
        Me.IVATextEdit.StyleController = Me.LayoutControl1
        Me.IVATextEdit.TabIndex = 10
        'TotalTextEdit
        Me.TotalTextEdit.Location = New System.Drawing.Point(113, 180)
        Me.TotalTextEdit.MenuManager = Me.RibbonControl
        Me.TotalTextEdit.Name = "TotalTextEdit"
        Me.TotalTextEdit.Size = New System.Drawing.Size(354, 20)
        Me.TotalTextEdit.StyleController = Me.LayoutControl1
        Me.TotalTextEdit.TabIndex = 11
        'MontoTextEdit
        Me.MontoTextEdit.Location = New System.Drawing.Point(113, 156)
        Me.MontoTextEdit.MenuManager = Me.RibbonControl
        Me.MontoTextEdit.Name = "MontoTextEdit"
        Me.MontoTextEdit.Size = New System.Drawing.Size(354, 20)
        Me.MontoTextEdit.StyleController = Me.LayoutControl1
        Me.MontoTextEdit.TabIndex = 12
        'CancelarSimpleButton
        Me.CancelarSimpleButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelarSimpleButton.ImageOptions.Image = CType(resources.GetObject("CancelarSimpleButton.ImageOptions.Image"), System.Drawing.Image)
        Me.CancelarSimpleButton.Location = New System.Drawing.Point(377, 221)
        Me.CancelarSimpleButton.Name = "CancelarSimpleButton"
        Me.CancelarSimpleButton.Size = New System.Drawing.Size(90, 38)
        Me.CancelarSimpleButton.StyleController = Me.LayoutControl1
        Me.CancelarSimpleButton.TabIndex = 13
        Me.CancelarSimpleButton.Text = "Cancelar"
        'AceptarSimpleButton
        Me.AceptarSimpleButton.ImageOptions.Image = CType(resources.GetObject("AceptarSimpleButton.ImageOptions.Image"), System.Drawing.Image)
        Me.AceptarSimpleButton.Location = New System.Drawing.Point(287, 221)
        Me.AceptarSimpleButton.Name = "AceptarSimpleButton"
        Me.AceptarSimpleButton.Size = New System.Drawing.Size(86, 38)
        Me.AceptarSimpleButton.StyleController = Me.LayoutControl1
        Me.AceptarSimpleButton.TabIndex = 14
        Me.AceptarSimpleButton.Text = "Aceptar"
        'Root
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ReceptorRFCLC, Me.ReceptorNameLC, Me.MonedaLC, Me.SubTotalLC, Me.IVALC, Me.TotalLC, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.UUIDLC, Me.MontoLC})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(479, 271)
        Me.Root.TextVisible = False
        'ReceptorRFCLC
        Me.ReceptorRFCLC.AppearanceItemCaption.Options.UseTextOptions = True
        Me.ReceptorRFCLC.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ReceptorRFCLC.Control = Me.ReceptorRFCTextEdit
        Me.ReceptorRFCLC.CustomizationFormText = "ReceptorRFC"
        Me.ReceptorRFCLC.Location = New System.Drawing.Point(0, 24)
        Me.ReceptorRFCLC.Name = "ReceptorRFCLC"
        Me.ReceptorRFCLC.Size = New System.Drawing.Size(459, 24)
        Me.ReceptorRFCLC.Text = "ReceptorRFC"
        Me.ReceptorRFCLC.TextSize = New System.Drawing.Size(98, 13)
        'ReceptorNameLC
        Me.ReceptorNameLC.AppearanceItemCaption.Options.UseTextOptions = True
        Me.ReceptorNameLC.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ReceptorNameLC.Control = Me.ReceptorNameTextEdit
        Me.ReceptorNameLC.Location = New System.Drawing.Point(0, 48)
        Me.ReceptorNameLC.Name = "ReceptorNameLC"
        Me.ReceptorNameLC.Size = New System.Drawing.Size(459, 24)
        Me.ReceptorNameLC.Text = "Nombre del receptor"
        Me.ReceptorNameLC.TextSize = New System.Drawing.Size(98, 13)
        'MonedaLC
        Me.MonedaLC.AppearanceItemCaption.Options.UseTextOptions = True
        Me.MonedaLC.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.MonedaLC.Control = Me.MonedaTextEdit
        Me.MonedaLC.Location = New System.Drawing.Point(0, 72)
        Me.MonedaLC.Name = "MonedaLC"
        Me.MonedaLC.Size = New System.Drawing.Size(459, 24)
        Me.MonedaLC.Text = "Moneda"
        Me.MonedaLC.TextSize = New System.Drawing.Size(98, 13)
        'SubTotalLC
        Me.SubTotalLC.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SubTotalLC.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SubTotalLC.Control = Me.SubTotalTextEdit
        Me.SubTotalLC.Location = New System.Drawing.Point(0, 96)
        Me.SubTotalLC.Name = "SubTotalLC"
        Me.SubTotalLC.Size = New System.Drawing.Size(459, 24)
        Me.SubTotalLC.Text = "SubTotal"
        Me.SubTotalLC.TextSize = New System.Drawing.Size(98, 13)
        'IVALC
        Me.IVALC.AppearanceItemCaption.Options.UseTextOptions = True
        Me.IVALC.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.IVALC.Control = Me.IVATextEdit
        Me.IVALC.Location = New System.Drawing.Point(0, 120)
        Me.IVALC.Name = "IVALC"
        Me.IVALC.Size = New System.Drawing.Size(459, 24)
        Me.IVALC.Text = "IVA"
        Me.IVALC.TextSize = New System.Drawing.Size(98, 13)
        'TotalLC
        Me.TotalLC.AppearanceItemCaption.Options.UseTextOptions = True
        Me.TotalLC.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TotalLC.Control = Me.TotalTextEdit
        Me.TotalLC.Location = New System.Drawing.Point(0, 168)
        Me.TotalLC.Name = "TotalLC"
        Me.TotalLC.Size = New System.Drawing.Size(459, 24)
        Me.TotalLC.Text = "Total"
        Me.TotalLC.TextSize = New System.Drawing.Size(98, 13)
        'LayoutControlItem1
        Me.LayoutControlItem1.Control = Me.CancelarSimpleButton
        Me.LayoutControlItem1.Location = New System.Drawing.Point(365, 209)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(94, 42)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        'LayoutControlItem2
        Me.LayoutControlItem2.Control = Me.AceptarSimpleButton
        Me.LayoutControlItem2.Location = New System.Drawing.Point(275, 209)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(90, 42)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        'EmptySpaceItem1
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 209)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(275, 42)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        'EmptySpaceItem2
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 192)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(459, 17)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        'UUIDLC
        Me.UUIDLC.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.UUIDLC.AppearanceItemCaption.Options.UseForeColor = True
        Me.UUIDLC.AppearanceItemCaption.Options.UseTextOptions = True
        Me.UUIDLC.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.UUIDLC.Control = Me.UUIDTextEdit
        Me.UUIDLC.Location = New System.Drawing.Point(0, 0)
        Me.UUIDLC.Name = "UUIDLC"
        Me.UUIDLC.Size = New System.Drawing.Size(459, 24)
        Me.UUIDLC.Text = "UUID"
        Me.UUIDLC.TextSize = New System.Drawing.Size(98, 13)
        'MontoLC
        Me.MontoLC.AppearanceItemCaption.Options.UseTextOptions = True
        Me.MontoLC.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.MontoLC.Control = Me.MontoTextEdit
        Me.MontoLC.Location = New System.Drawing.Point(0, 144)
        Me.MontoLC.Name = "MontoLC"
        Me.MontoLC.Size = New System.Drawing.Size(459, 24)
        Me.MontoLC.Text = "Monto"
        Me.MontoLC.TextSize = New System.Drawing.Size(98, 13)
        'ExternalDocumentRelationForm
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(479, 351)
        Me.IconOptions.Icon = CType(resources.GetObject("xCPC520010.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "xCPC520010"
        Me.Text = "Documentos Relación Externo"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.ReceptorRFCTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceptorNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UUIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MonedaTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubTotalTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IVATextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MontoTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceptorRFCLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceptorNameLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MonedaLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubTotalLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IVALC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UUIDLC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MontoLC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents ReceptorRFCTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReceptorNameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ReceptorRFCLC As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ReceptorNameLC As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UUIDTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MonedaTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SubTotalTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IVATextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MontoTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UUIDLC As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MonedaLC As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SubTotalLC As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents IVALC As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TotalLC As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MontoLC As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelarSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AceptarSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
