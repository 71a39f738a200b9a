Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CartaPorteWizardForm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CartaPorteWizardForm))
        Me.WizardControl1 = New DevExpress.XtraWizard.WizardControl()
        Me.WelcomeWizardPage1 = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.CompletionWizardPage1 = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.WizardPageDatosEmpresa = New DevExpress.XtraWizard.WizardPage()
        Me.CtrL_DatosEmpresa1 = New CartaPorte.Controles.CTRL_DatosEmpresa()
        Me.WizardPageCertificados = New DevExpress.XtraWizard.WizardPage()
        Me.CTRL_Certificados = New CartaPorte.Controles.CTRL_Certificados()
        Me.WizardPageConfiguracionG = New DevExpress.XtraWizard.WizardPage()
        Me.CTRL_ConfiguracionGeneral = New CartaPorte.Controles.CTRL_ConfiguracionGeneral()
        Me.WizardPageSeriesFolios = New DevExpress.XtraWizard.WizardPage()
        Me.CTRL_Series = New CartaPorte.Controles.CTRL_Series()
        Me.WizardPageControlFolios = New DevExpress.XtraWizard.WizardPage()
        Me.CTRL_Folios = New CartaPorte.Controles.CTRL_Folios()
        Me.WizardPageDescargarCat = New DevExpress.XtraWizard.WizardPage()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.SimpleButtonDescargarCat = New DevExpress.XtraEditors.SimpleButton()
        Me.CtrL_ImportacionCatalogo1 = New CartaPorte.Controles.CTRL_ImportacionCatalogo()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.WizardPageCapturas = New DevExpress.XtraWizard.WizardPage()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.CTRL_SeleccionarIntegradores1 = New CartaPorte.Controles.CTRL_SeleccionarIntegradores()
        Me.CapturaSerieLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CtrL_CrearIntegradores1 = New CartaPorte.Controles.CTRL_CrearIntegradores()
        Me.ProgresoLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardControl1.SuspendLayout()
        Me.WizardPageDatosEmpresa.SuspendLayout()
        Me.WizardPageCertificados.SuspendLayout()
        Me.WizardPageConfiguracionG.SuspendLayout()
        Me.WizardPageSeriesFolios.SuspendLayout()
        Me.WizardPageControlFolios.SuspendLayout()
        Me.WizardPageDescargarCat.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardPageCapturas.SuspendLayout()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CapturaSerieLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgresoLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationButtonImageOptions.Image = CType(resources.GetObject("RibbonControl.ApplicationButtonImageOptions.Image"), System.Drawing.Image)
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.SearchEditItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.RibbonControl.SearchEditItem.EditWidth = 150
        Me.RibbonControl.SearchEditItem.Id = -5000
        Me.RibbonControl.SearchEditItem.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl.Size = New System.Drawing.Size(782, 49)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.WizardControl1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 49)
        Me.ClientPanel.Size = New System.Drawing.Size(782, 499)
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
        'WizardControl1
        '
        Me.WizardControl1.Controls.Add(Me.WelcomeWizardPage1)
        Me.WizardControl1.Controls.Add(Me.CompletionWizardPage1)
        Me.WizardControl1.Controls.Add(Me.WizardPageDatosEmpresa)
        Me.WizardControl1.Controls.Add(Me.WizardPageCertificados)
        Me.WizardControl1.Controls.Add(Me.WizardPageConfiguracionG)
        Me.WizardControl1.Controls.Add(Me.WizardPageSeriesFolios)
        Me.WizardControl1.Controls.Add(Me.WizardPageControlFolios)
        Me.WizardControl1.Controls.Add(Me.WizardPageDescargarCat)
        Me.WizardControl1.Controls.Add(Me.WizardPageCapturas)
        Me.WizardControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardControl1.FinishText = "&Finalizar"
        Me.WizardControl1.HelpText = "&Ayuda"
        Me.WizardControl1.ImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.WizardControl1.Name = "WizardControl1"
        Me.WizardControl1.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.WelcomeWizardPage1, Me.WizardPageDatosEmpresa, Me.WizardPageCertificados, Me.WizardPageConfiguracionG, Me.WizardPageSeriesFolios, Me.WizardPageCapturas, Me.WizardPageControlFolios, Me.WizardPageDescargarCat, Me.CompletionWizardPage1})
        Me.WizardControl1.PreviousText = "< &Regresar"
        Me.WizardControl1.Size = New System.Drawing.Size(782, 499)
        Me.WizardControl1.Text = " "
        Me.WizardControl1.UseCancelButton = False
        '
        'WelcomeWizardPage1
        '
        Me.WelcomeWizardPage1.AllowCancel = False
        Me.WelcomeWizardPage1.IntroductionText = resources.GetString("WelcomeWizardPage1.IntroductionText")
        Me.WelcomeWizardPage1.Name = "WelcomeWizardPage1"
        Me.WelcomeWizardPage1.ProceedText = "Para continuar, Presione el botón ""Siguiente"""
        Me.WelcomeWizardPage1.Size = New System.Drawing.Size(565, 366)
        Me.WelcomeWizardPage1.Text = "Carta Porte"
        '
        'CompletionWizardPage1
        '
        Me.CompletionWizardPage1.FinishText = "Usted ha terminado este asistente de forma correcta."
        Me.CompletionWizardPage1.Name = "CompletionWizardPage1"
        Me.CompletionWizardPage1.Size = New System.Drawing.Size(565, 366)
        Me.CompletionWizardPage1.Text = "Completando el Asistente"
        '
        'WizardPageDatosEmpresa
        '
        Me.WizardPageDatosEmpresa.Controls.Add(Me.CtrL_DatosEmpresa1)
        Me.WizardPageDatosEmpresa.DescriptionText = "En el siguiente apartado rellene los campos solicitados con la información corre" &
    "spondiente de su empresa."
        Me.WizardPageDatosEmpresa.Name = "WizardPageDatosEmpresa"
        Me.WizardPageDatosEmpresa.Size = New System.Drawing.Size(750, 354)
        Me.WizardPageDatosEmpresa.Text = "Información de la emrpresa"
        '
        'CtrL_DatosEmpresa1
        '
        Me.CtrL_DatosEmpresa1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrL_DatosEmpresa1.GetCompaniaInfo = Nothing
        Me.CtrL_DatosEmpresa1.Location = New System.Drawing.Point(0, 0)
        Me.CtrL_DatosEmpresa1.Name = "CtrL_DatosEmpresa1"
        Me.CtrL_DatosEmpresa1.Size = New System.Drawing.Size(750, 354)
        Me.CtrL_DatosEmpresa1.TabIndex = 0
        '
        'WizardPageCertificados
        '
        Me.WizardPageCertificados.Controls.Add(Me.CTRL_Certificados)
        Me.WizardPageCertificados.DescriptionText = ""
        Me.WizardPageCertificados.Name = "WizardPageCertificados"
        Me.WizardPageCertificados.Size = New System.Drawing.Size(750, 354)
        Me.WizardPageCertificados.Text = "Certificados"
        '
        'CTRL_Certificados
        '
        Me.CTRL_Certificados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTRL_Certificados.Location = New System.Drawing.Point(0, 0)
        Me.CTRL_Certificados.Name = "CTRL_Certificados"
        Me.CTRL_Certificados.Size = New System.Drawing.Size(750, 354)
        Me.CTRL_Certificados.TabIndex = 0
        '
        'WizardPageConfiguracionG
        '
        Me.WizardPageConfiguracionG.Controls.Add(Me.CTRL_ConfiguracionGeneral)
        Me.WizardPageConfiguracionG.DescriptionText = ""
        Me.WizardPageConfiguracionG.Name = "WizardPageConfiguracionG"
        Me.WizardPageConfiguracionG.Size = New System.Drawing.Size(750, 354)
        Me.WizardPageConfiguracionG.Text = "Configuración general"
        '
        'CTRL_ConfiguracionGeneral
        '
        Me.CTRL_ConfiguracionGeneral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTRL_ConfiguracionGeneral.Location = New System.Drawing.Point(0, 0)
        Me.CTRL_ConfiguracionGeneral.Name = "CTRL_ConfiguracionGeneral"
        Me.CTRL_ConfiguracionGeneral.Size = New System.Drawing.Size(750, 354)
        Me.CTRL_ConfiguracionGeneral.TabIndex = 0
        '
        'WizardPageSeriesFolios
        '
        Me.WizardPageSeriesFolios.Controls.Add(Me.CTRL_Series)
        Me.WizardPageSeriesFolios.DescriptionText = ""
        Me.WizardPageSeriesFolios.Name = "WizardPageSeriesFolios"
        Me.WizardPageSeriesFolios.Size = New System.Drawing.Size(750, 354)
        Me.WizardPageSeriesFolios.Text = "Series/Folios"
        '
        'CTRL_Series
        '
        Me.CTRL_Series.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTRL_Series.Location = New System.Drawing.Point(0, 0)
        Me.CTRL_Series.Name = "CTRL_Series"
        Me.CTRL_Series.Size = New System.Drawing.Size(750, 354)
        Me.CTRL_Series.TabIndex = 0
        '
        'WizardPageControlFolios
        '
        Me.WizardPageControlFolios.Controls.Add(Me.CTRL_Folios)
        Me.WizardPageControlFolios.DescriptionText = "En el siguiente apartado podrá descargar los folios que requiera para poder emiti" &
    "r facturas."
        Me.WizardPageControlFolios.Name = "WizardPageControlFolios"
        Me.WizardPageControlFolios.Size = New System.Drawing.Size(750, 354)
        Me.WizardPageControlFolios.Text = "Control de folios"
        '
        'CTRL_Folios
        '
        Me.CTRL_Folios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTRL_Folios.Location = New System.Drawing.Point(0, 0)
        Me.CTRL_Folios.Name = "CTRL_Folios"
        Me.CTRL_Folios.Size = New System.Drawing.Size(750, 354)
        Me.CTRL_Folios.TabIndex = 0
        '
        'WizardPageDescargarCat
        '
        Me.WizardPageDescargarCat.Controls.Add(Me.LayoutControl1)
        Me.WizardPageDescargarCat.DescriptionText = "En el siguiente apartado podrá descargar los catálogos necesarios para el correct" &
    "o funcionamiento del sistema."
        Me.WizardPageDescargarCat.Name = "WizardPageDescargarCat"
        Me.WizardPageDescargarCat.Size = New System.Drawing.Size(750, 354)
        Me.WizardPageDescargarCat.Text = "Importar catálogos"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.SimpleButtonDescargarCat)
        Me.LayoutControl1.Controls.Add(Me.CtrL_ImportacionCatalogo1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(750, 354)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'SimpleButtonDescargarCat
        '
        Me.SimpleButtonDescargarCat.ImageOptions.Image = CType(resources.GetObject("SimpleButtonDescargarCat.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButtonDescargarCat.Location = New System.Drawing.Point(12, 12)
        Me.SimpleButtonDescargarCat.Name = "SimpleButtonDescargarCat"
        Me.SimpleButtonDescargarCat.Size = New System.Drawing.Size(131, 22)
        Me.SimpleButtonDescargarCat.StyleController = Me.LayoutControl1
        Me.SimpleButtonDescargarCat.TabIndex = 4
        Me.SimpleButtonDescargarCat.Text = "Descargar catálogos"
        '
        'CtrL_ImportacionCatalogo1
        '
        Me.CtrL_ImportacionCatalogo1.Location = New System.Drawing.Point(12, 38)
        Me.CtrL_ImportacionCatalogo1.Name = "CtrL_ImportacionCatalogo1"
        Me.CtrL_ImportacionCatalogo1.ProcessTable = Nothing
        Me.CtrL_ImportacionCatalogo1.Size = New System.Drawing.Size(726, 304)
        Me.CtrL_ImportacionCatalogo1.TabIndex = 0
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(750, 354)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.CtrL_ImportacionCatalogo1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(730, 308)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.SimpleButtonDescargarCat
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(135, 26)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(135, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(595, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'WizardPageCapturas
        '
        Me.WizardPageCapturas.Controls.Add(Me.LayoutControl2)
        Me.WizardPageCapturas.DescriptionText = "Seleccione las series de las cuales se crearán las capturas y posteriormente sele" &
    "ccione los tipos de captura que desea crear."
        Me.WizardPageCapturas.Name = "WizardPageCapturas"
        Me.WizardPageCapturas.Size = New System.Drawing.Size(750, 354)
        Me.WizardPageCapturas.Text = "Configuración de capturas opcionales"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.CtrL_CrearIntegradores1)
        Me.LayoutControl2.Controls.Add(Me.CTRL_SeleccionarIntegradores1)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.Root = Me.LayoutControlGroup1
        Me.LayoutControl2.Size = New System.Drawing.Size(750, 354)
        Me.LayoutControl2.TabIndex = 0
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.CapturaSerieLayoutControlItem, Me.ProgresoLayoutControlItem})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(750, 354)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'CTRL_SeleccionarIntegradores1
        '
        Me.CTRL_SeleccionarIntegradores1.Location = New System.Drawing.Point(12, 12)
        Me.CTRL_SeleccionarIntegradores1.Name = "CTRL_SeleccionarIntegradores1"
        Me.CTRL_SeleccionarIntegradores1.Size = New System.Drawing.Size(726, 171)
        Me.CTRL_SeleccionarIntegradores1.TabIndex = 4
        Me.CTRL_SeleccionarIntegradores1.TreeList = Nothing
        '
        'CapturaSerieLayoutControlItem
        '
        Me.CapturaSerieLayoutControlItem.Control = Me.CTRL_SeleccionarIntegradores1
        Me.CapturaSerieLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.CapturaSerieLayoutControlItem.Name = "CapturaSerieLayoutControlItem"
        Me.CapturaSerieLayoutControlItem.Size = New System.Drawing.Size(730, 175)
        Me.CapturaSerieLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CapturaSerieLayoutControlItem.TextVisible = False
        '
        'CtrL_CrearIntegradores1
        '
        Me.CtrL_CrearIntegradores1.Location = New System.Drawing.Point(12, 187)
        Me.CtrL_CrearIntegradores1.Name = "CtrL_CrearIntegradores1"
        Me.CtrL_CrearIntegradores1.ProcessTable = Nothing
        Me.CtrL_CrearIntegradores1.Size = New System.Drawing.Size(726, 155)
        Me.CtrL_CrearIntegradores1.TabIndex = 5
        Me.CtrL_CrearIntegradores1.Visible = False
        '
        'ProgresoLayoutControlItem
        '
        Me.ProgresoLayoutControlItem.Control = Me.CtrL_CrearIntegradores1
        Me.ProgresoLayoutControlItem.Location = New System.Drawing.Point(0, 175)
        Me.ProgresoLayoutControlItem.Name = "ProgresoLayoutControlItem"
        Me.ProgresoLayoutControlItem.Size = New System.Drawing.Size(730, 159)
        Me.ProgresoLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ProgresoLayoutControlItem.TextVisible = False
        Me.ProgresoLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'CartaPorteWizardForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(782, 579)
        Me.IconOptions.Icon = CType(resources.GetObject("xCPC410010.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "CartaPorteWizardForm"
        Me.Text = "Asistente"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardControl1.ResumeLayout(False)
        Me.WizardPageDatosEmpresa.ResumeLayout(False)
        Me.WizardPageCertificados.ResumeLayout(False)
        Me.WizardPageConfiguracionG.ResumeLayout(False)
        Me.WizardPageSeriesFolios.ResumeLayout(False)
        Me.WizardPageControlFolios.ResumeLayout(False)
        Me.WizardPageDescargarCat.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardPageCapturas.ResumeLayout(False)
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CapturaSerieLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgresoLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents WizardControl1 As DevExpress.XtraWizard.WizardControl
    Friend WithEvents WelcomeWizardPage1 As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents CompletionWizardPage1 As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents WizardPageDatosEmpresa As DevExpress.XtraWizard.WizardPage
    Friend WithEvents CtrL_DatosEmpresa1 As CartaPorte.Controles.CTRL_DatosEmpresa
    Friend WithEvents WizardPageCertificados As DevExpress.XtraWizard.WizardPage
    Friend WithEvents CTRL_Certificados As CartaPorte.Controles.CTRL_Certificados
    Friend WithEvents WizardPageConfiguracionG As DevExpress.XtraWizard.WizardPage
    Friend WithEvents CTRL_ConfiguracionGeneral As CartaPorte.Controles.CTRL_ConfiguracionGeneral
    Friend WithEvents WizardPageSeriesFolios As DevExpress.XtraWizard.WizardPage
    Friend WithEvents WizardPageControlFolios As DevExpress.XtraWizard.WizardPage
    Friend WithEvents WizardPageDescargarCat As DevExpress.XtraWizard.WizardPage
    Friend WithEvents CTRL_Series As CartaPorte.Controles.CTRL_Series
    Friend WithEvents CTRL_Folios As CartaPorte.Controles.CTRL_Folios
    Friend WithEvents CtrL_ImportacionCatalogo1 As CartaPorte.Controles.CTRL_ImportacionCatalogo
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents SimpleButtonDescargarCat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents WizardPageCapturas As DevExpress.XtraWizard.WizardPage
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents LayoutControl2 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents CtrL_CrearIntegradores1 As CartaPorte.Controles.CTRL_CrearIntegradores
    Friend WithEvents CTRL_SeleccionarIntegradores1 As CartaPorte.Controles.CTRL_SeleccionarIntegradores
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents CapturaSerieLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ProgresoLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
