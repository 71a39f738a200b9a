Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class xTPM100010
    Inherits LORVAVEX.MINETRA.WinForms.MinetraMainMenuRibbonMDIForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xTPM100010))
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.CapturaPrefacturaBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.PrefacturaATFBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.PrefacturaTMBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.PrefacturaTABarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.PrefacturaTFBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.PendientesPorEmitirBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.EmitidosBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.DatosEmpresaBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CertificadosBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GeneralConfigBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SeriesFoliosBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ControlCapturasBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ControlFoliosBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ControlCatalogosBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.AsistenteBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.CHKBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage3 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.InterfaseBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage4 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.OperadorBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.PropietarioBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ArrendatarioBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.NotificadoBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.UbicacionesBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ClienteBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SucursalBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ProductoBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ATFBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MercanciasBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LargeImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SmallImageStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainApplicationMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationButtonImageOptions.Image = CType(resources.GetObject("RibbonControl.ApplicationButtonImageOptions.Image"), System.Drawing.Image)
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.CHKBarButtonItem, Me.CapturaPrefacturaBarButtonItem, Me.SeriesFoliosBarButtonItem, Me.ControlFoliosBarButtonItem, Me.CertificadosBarButtonItem, Me.DatosEmpresaBarButtonItem, Me.GeneralConfigBarButtonItem, Me.PendientesPorEmitirBarButtonItem, Me.EmitidosBarButtonItem, Me.PrefacturaATFBarButtonItem, Me.PrefacturaTMBarButtonItem, Me.PrefacturaTABarButtonItem, Me.PrefacturaTFBarButtonItem, Me.ControlCatalogosBarButtonItem, Me.AsistenteBarButtonItem, Me.OperadorBarButtonItem, Me.PropietarioBarButtonItem, Me.ArrendatarioBarButtonItem, Me.NotificadoBarButtonItem, Me.UbicacionesBarButtonItem, Me.ClienteBarButtonItem, Me.SucursalBarButtonItem, Me.ProductoBarButtonItem, Me.ATFBarButtonItem, Me.ControlCapturasBarButtonItem, Me.InterfaseBarButtonItem, Me.MercanciasBarButtonItem})
        Me.RibbonControl.MaxItemId = 77
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1, Me.RibbonPage3, Me.RibbonPage4, Me.RibbonPage2})
        Me.RibbonControl.SearchEditItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.RibbonControl.SearchEditItem.EditWidth = 150
        Me.RibbonControl.SearchEditItem.Id = -5000
        Me.RibbonControl.SearchEditItem.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl.Size = New System.Drawing.Size(1042, 143)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'MainDefaultLookAndFeel
        '
        Me.MainDefaultLookAndFeel.LookAndFeel.SkinName = "DevExpress Style"
        '
        'LargeImage
        '
        Me.LargeImage.ImageStream = CType(resources.GetObject("LargeImage.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.LargeImage.Images.SetKeyName(0, "Documents New_32x32.png")
        Me.LargeImage.Images.SetKeyName(1, "Documents Timestamp_32x32.png")
        Me.LargeImage.Images.SetKeyName(2, "Documents Check Out_32x32.png")
        Me.LargeImage.Images.SetKeyName(3, "Documents Check_32x32.png")
        Me.LargeImage.Images.SetKeyName(4, "Documents Delete_32x32.png")
        Me.LargeImage.Images.SetKeyName(5, "Perspective Save Configuration_32x32.png")
        Me.LargeImage.Images.SetKeyName(6, "Group_32x32.png")
        Me.LargeImage.Images.SetKeyName(7, "Shipping 2.png")
        Me.LargeImage.Images.SetKeyName(8, "Software.png")
        Me.LargeImage.Images.SetKeyName(9, "Bank 2 Add_32x32.png")
        Me.LargeImage.Images.SetKeyName(10, "Building_32x32.png")
        Me.LargeImage.Images.SetKeyName(11, "Graphic-Design_32x32.png")
        Me.LargeImage.Images.SetKeyName(12, "Industrial_32x32.png")
        Me.LargeImage.Images.SetKeyName(13, "Industrial-2_32x32.png")
        Me.LargeImage.Images.SetKeyName(14, "Mathematics_32x32.png")
        Me.LargeImage.Images.SetKeyName(15, "Printing-and-Publishing_32x32.png")
        Me.LargeImage.Images.SetKeyName(16, "Security_32x32.png")
        Me.LargeImage.Images.SetKeyName(17, "Mail List.png")
        Me.LargeImage.Images.SetKeyName(18, "Logout.png")
        Me.LargeImage.Images.SetKeyName(19, "Check Book.png")
        Me.LargeImage.Images.SetKeyName(20, "confg_32.png")
        '
        'SmallImageStatus
        '
        Me.SmallImageStatus.ImageStream = CType(resources.GetObject("SmallImageStatus.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.SmallImageStatus.Images.SetKeyName(0, "User 3_12x12.png")
        Me.SmallImageStatus.Images.SetKeyName(1, "Software.png")
        Me.SmallImageStatus.Images.SetKeyName(2, "Window.png")
        Me.SmallImageStatus.Images.SetKeyName(3, "Symbol New.png")
        Me.SmallImageStatus.Images.SetKeyName(4, "Symbol Information 2.png")
        Me.SmallImageStatus.Images.SetKeyName(5, "Email Edit 2.png")
        Me.SmallImageStatus.Images.SetKeyName(6, "Flag.png")
        '
        'XtraMinetraToolBar1
        '
        Me.XtraMinetraToolBar1.Location = New System.Drawing.Point(995, 143)
        Me.XtraMinetraToolBar1.Size = New System.Drawing.Size(47, 276)
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup4, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Opciones"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.CapturaPrefacturaBarButtonItem)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.PrefacturaATFBarButtonItem)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.PrefacturaTMBarButtonItem)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.PrefacturaTABarButtonItem)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.PrefacturaTFBarButtonItem)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.Text = "Captura de Prefactura"
        '
        'CapturaPrefacturaBarButtonItem
        '
        Me.CapturaPrefacturaBarButtonItem.Caption = "Captura de Prefactura"
        Me.CapturaPrefacturaBarButtonItem.Id = 50
        Me.CapturaPrefacturaBarButtonItem.ImageOptions.Image = CType(resources.GetObject("CapturaPrefacturaBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.CapturaPrefacturaBarButtonItem.ImageOptions.LargeImage = CType(resources.GetObject("CapturaPrefacturaBarButtonItem.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.CapturaPrefacturaBarButtonItem.Name = "CapturaPrefacturaBarButtonItem"
        Me.CapturaPrefacturaBarButtonItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'PrefacturaATFBarButtonItem
        '
        Me.PrefacturaATFBarButtonItem.Caption = "Prefactura Autotransp. Federal"
        Me.PrefacturaATFBarButtonItem.Id = 58
        Me.PrefacturaATFBarButtonItem.ImageOptions.Image = CType(resources.GetObject("PrefacturaATFBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.PrefacturaATFBarButtonItem.ImageOptions.LargeImage = CType(resources.GetObject("PrefacturaATFBarButtonItem.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrefacturaATFBarButtonItem.Name = "PrefacturaATFBarButtonItem"
        '
        'PrefacturaTMBarButtonItem
        '
        Me.PrefacturaTMBarButtonItem.Caption = "Prefactura Transp. Marítimo"
        Me.PrefacturaTMBarButtonItem.Id = 59
        Me.PrefacturaTMBarButtonItem.ImageOptions.Image = CType(resources.GetObject("PrefacturaTMBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.PrefacturaTMBarButtonItem.ImageOptions.LargeImage = CType(resources.GetObject("PrefacturaTMBarButtonItem.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrefacturaTMBarButtonItem.Name = "PrefacturaTMBarButtonItem"
        '
        'PrefacturaTABarButtonItem
        '
        Me.PrefacturaTABarButtonItem.Caption = "Prefactura Transp. Aéreo"
        Me.PrefacturaTABarButtonItem.Id = 60
        Me.PrefacturaTABarButtonItem.ImageOptions.Image = CType(resources.GetObject("PrefacturaTABarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.PrefacturaTABarButtonItem.ImageOptions.LargeImage = CType(resources.GetObject("PrefacturaTABarButtonItem.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrefacturaTABarButtonItem.Name = "PrefacturaTABarButtonItem"
        '
        'PrefacturaTFBarButtonItem
        '
        Me.PrefacturaTFBarButtonItem.Caption = "Prefactura Transp. Ferroviario"
        Me.PrefacturaTFBarButtonItem.Id = 61
        Me.PrefacturaTFBarButtonItem.ImageOptions.Image = CType(resources.GetObject("PrefacturaTFBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.PrefacturaTFBarButtonItem.ImageOptions.LargeImage = CType(resources.GetObject("PrefacturaTFBarButtonItem.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PrefacturaTFBarButtonItem.Name = "PrefacturaTFBarButtonItem"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.PendientesPorEmitirBarButtonItem)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.EmitidosBarButtonItem)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Operación"
        '
        'PendientesPorEmitirBarButtonItem
        '
        Me.PendientesPorEmitirBarButtonItem.Caption = "Pendientes por Emitir"
        Me.PendientesPorEmitirBarButtonItem.Id = 56
        Me.PendientesPorEmitirBarButtonItem.ImageOptions.Image = CType(resources.GetObject("PendientesPorEmitirBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.PendientesPorEmitirBarButtonItem.ImageOptions.LargeImage = CType(resources.GetObject("PendientesPorEmitirBarButtonItem.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PendientesPorEmitirBarButtonItem.Name = "PendientesPorEmitirBarButtonItem"
        '
        'EmitidosBarButtonItem
        '
        Me.EmitidosBarButtonItem.Caption = "Comprobantes Emitidos"
        Me.EmitidosBarButtonItem.Id = 57
        Me.EmitidosBarButtonItem.ImageOptions.Image = CType(resources.GetObject("EmitidosBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.EmitidosBarButtonItem.ImageOptions.LargeImage = CType(resources.GetObject("EmitidosBarButtonItem.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.EmitidosBarButtonItem.Name = "EmitidosBarButtonItem"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.DatosEmpresaBarButtonItem)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.CertificadosBarButtonItem)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.GeneralConfigBarButtonItem)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.SeriesFoliosBarButtonItem)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.ControlCapturasBarButtonItem)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.ControlFoliosBarButtonItem)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.ControlCatalogosBarButtonItem)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Configuración Inicial"
        '
        'DatosEmpresaBarButtonItem
        '
        Me.DatosEmpresaBarButtonItem.Caption = "Datos de la empresa"
        Me.DatosEmpresaBarButtonItem.Id = 54
        Me.DatosEmpresaBarButtonItem.ImageOptions.Image = CType(resources.GetObject("DatosEmpresaBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.DatosEmpresaBarButtonItem.ImageOptions.LargeImage = CType(resources.GetObject("DatosEmpresaBarButtonItem.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.DatosEmpresaBarButtonItem.Name = "DatosEmpresaBarButtonItem"
        '
        'CertificadosBarButtonItem
        '
        Me.CertificadosBarButtonItem.Caption = "Certificados"
        Me.CertificadosBarButtonItem.Id = 53
        Me.CertificadosBarButtonItem.ImageOptions.Image = CType(resources.GetObject("CertificadosBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.CertificadosBarButtonItem.ImageOptions.LargeImage = CType(resources.GetObject("CertificadosBarButtonItem.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.CertificadosBarButtonItem.Name = "CertificadosBarButtonItem"
        '
        'GeneralConfigBarButtonItem
        '
        Me.GeneralConfigBarButtonItem.Caption = "Configuración general"
        Me.GeneralConfigBarButtonItem.Id = 55
        Me.GeneralConfigBarButtonItem.ImageOptions.Image = CType(resources.GetObject("GeneralConfigBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.GeneralConfigBarButtonItem.ImageOptions.LargeImage = CType(resources.GetObject("GeneralConfigBarButtonItem.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.GeneralConfigBarButtonItem.Name = "GeneralConfigBarButtonItem"
        '
        'SeriesFoliosBarButtonItem
        '
        Me.SeriesFoliosBarButtonItem.Caption = "Series/Folios"
        Me.SeriesFoliosBarButtonItem.Id = 51
        Me.SeriesFoliosBarButtonItem.ImageOptions.Image = CType(resources.GetObject("SeriesFoliosBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.SeriesFoliosBarButtonItem.ImageOptions.LargeImage = CType(resources.GetObject("SeriesFoliosBarButtonItem.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.SeriesFoliosBarButtonItem.Name = "SeriesFoliosBarButtonItem"
        '
        'ControlCapturasBarButtonItem
        '
        Me.ControlCapturasBarButtonItem.Caption = "Capturas"
        Me.ControlCapturasBarButtonItem.Id = 74
        Me.ControlCapturasBarButtonItem.ImageOptions.Image = CType(resources.GetObject("ControlCapturasBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.ControlCapturasBarButtonItem.ImageOptions.LargeImage = CType(resources.GetObject("ControlCapturasBarButtonItem.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.ControlCapturasBarButtonItem.Name = "ControlCapturasBarButtonItem"
        '
        'ControlFoliosBarButtonItem
        '
        Me.ControlFoliosBarButtonItem.Caption = "Control de Folios"
        Me.ControlFoliosBarButtonItem.Id = 52
        Me.ControlFoliosBarButtonItem.ImageOptions.Image = CType(resources.GetObject("ControlFoliosBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.ControlFoliosBarButtonItem.ImageOptions.LargeImage = CType(resources.GetObject("ControlFoliosBarButtonItem.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.ControlFoliosBarButtonItem.Name = "ControlFoliosBarButtonItem"
        '
        'ControlCatalogosBarButtonItem
        '
        Me.ControlCatalogosBarButtonItem.Caption = "Importar Catálogos"
        Me.ControlCatalogosBarButtonItem.Id = 63
        Me.ControlCatalogosBarButtonItem.ImageOptions.Image = CType(resources.GetObject("ControlCatalogosBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.ControlCatalogosBarButtonItem.ImageOptions.LargeImage = CType(resources.GetObject("ControlCatalogosBarButtonItem.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.ControlCatalogosBarButtonItem.Name = "ControlCatalogosBarButtonItem"
        '
        'AsistenteBarButtonItem
        '
        Me.AsistenteBarButtonItem.Caption = "Configuración inicial"
        Me.AsistenteBarButtonItem.Id = 64
        Me.AsistenteBarButtonItem.ImageOptions.Image = CType(resources.GetObject("AsistenteBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.AsistenteBarButtonItem.ImageOptions.LargeImage = CType(resources.GetObject("AsistenteBarButtonItem.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.AsistenteBarButtonItem.Name = "AsistenteBarButtonItem"
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup3})
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "Procesos"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.CHKBarButtonItem)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = "CHK"
        '
        'CHKBarButtonItem
        '
        Me.CHKBarButtonItem.Caption = "Verificación de tablas"
        Me.CHKBarButtonItem.Id = 49
        Me.CHKBarButtonItem.ImageOptions.Image = CType(resources.GetObject("CHKBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.CHKBarButtonItem.ImageOptions.LargeImage = CType(resources.GetObject("CHKBarButtonItem.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.CHKBarButtonItem.Name = "CHKBarButtonItem"
        '
        'RibbonPage3
        '
        Me.RibbonPage3.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup6, Me.RibbonPageGroup1})
        Me.RibbonPage3.Name = "RibbonPage3"
        Me.RibbonPage3.Text = "Configuración"
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.ItemLinks.Add(Me.AsistenteBarButtonItem)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.InterfaseBarButtonItem)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.Text = "General"
        '
        'InterfaseBarButtonItem
        '
        Me.InterfaseBarButtonItem.Caption = "Configuración Interfase"
        Me.InterfaseBarButtonItem.Id = 75
        Me.InterfaseBarButtonItem.ImageOptions.Image = CType(resources.GetObject("InterfaseBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.InterfaseBarButtonItem.ImageOptions.LargeImage = CType(resources.GetObject("InterfaseBarButtonItem.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.InterfaseBarButtonItem.Name = "InterfaseBarButtonItem"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Asistente"
        Me.BarButtonItem5.Id = 64
        Me.BarButtonItem5.ImageOptions.Image = CType(resources.GetObject("BarButtonItem5.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem5.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem5.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'RibbonPage4
        '
        Me.RibbonPage4.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup5})
        Me.RibbonPage4.Name = "RibbonPage4"
        Me.RibbonPage4.Text = "Catálogos Complementarios"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.ItemLinks.Add(Me.OperadorBarButtonItem)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.PropietarioBarButtonItem)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.ArrendatarioBarButtonItem)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.NotificadoBarButtonItem)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.UbicacionesBarButtonItem)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.ClienteBarButtonItem)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.SucursalBarButtonItem)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.ProductoBarButtonItem)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.MercanciasBarButtonItem)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.ATFBarButtonItem)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.Text = "Catálogos"
        '
        'OperadorBarButtonItem
        '
        Me.OperadorBarButtonItem.Caption = "Operadores"
        Me.OperadorBarButtonItem.Id = 65
        Me.OperadorBarButtonItem.ImageOptions.Image = CType(resources.GetObject("OperadorBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.OperadorBarButtonItem.ImageOptions.LargeImage = CType(resources.GetObject("OperadorBarButtonItem.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.OperadorBarButtonItem.Name = "OperadorBarButtonItem"
        '
        'PropietarioBarButtonItem
        '
        Me.PropietarioBarButtonItem.Caption = "Propietarios"
        Me.PropietarioBarButtonItem.Id = 66
        Me.PropietarioBarButtonItem.ImageOptions.Image = CType(resources.GetObject("PropietarioBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.PropietarioBarButtonItem.ImageOptions.LargeImage = CType(resources.GetObject("PropietarioBarButtonItem.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.PropietarioBarButtonItem.Name = "PropietarioBarButtonItem"
        '
        'ArrendatarioBarButtonItem
        '
        Me.ArrendatarioBarButtonItem.Caption = "Arrendatarios"
        Me.ArrendatarioBarButtonItem.Id = 67
        Me.ArrendatarioBarButtonItem.ImageOptions.Image = CType(resources.GetObject("ArrendatarioBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.ArrendatarioBarButtonItem.ImageOptions.LargeImage = CType(resources.GetObject("ArrendatarioBarButtonItem.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.ArrendatarioBarButtonItem.Name = "ArrendatarioBarButtonItem"
        '
        'NotificadoBarButtonItem
        '
        Me.NotificadoBarButtonItem.Caption = "Notificados"
        Me.NotificadoBarButtonItem.Id = 68
        Me.NotificadoBarButtonItem.ImageOptions.Image = CType(resources.GetObject("NotificadoBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.NotificadoBarButtonItem.ImageOptions.LargeImage = CType(resources.GetObject("NotificadoBarButtonItem.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.NotificadoBarButtonItem.Name = "NotificadoBarButtonItem"
        '
        'UbicacionesBarButtonItem
        '
        Me.UbicacionesBarButtonItem.Caption = "Ubicaciones"
        Me.UbicacionesBarButtonItem.Id = 69
        Me.UbicacionesBarButtonItem.ImageOptions.Image = CType(resources.GetObject("UbicacionesBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.UbicacionesBarButtonItem.ImageOptions.LargeImage = CType(resources.GetObject("UbicacionesBarButtonItem.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.UbicacionesBarButtonItem.Name = "UbicacionesBarButtonItem"
        '
        'ClienteBarButtonItem
        '
        Me.ClienteBarButtonItem.Caption = "Clientes"
        Me.ClienteBarButtonItem.Id = 70
        Me.ClienteBarButtonItem.ImageOptions.Image = CType(resources.GetObject("ClienteBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.ClienteBarButtonItem.ImageOptions.LargeImage = CType(resources.GetObject("ClienteBarButtonItem.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.ClienteBarButtonItem.Name = "ClienteBarButtonItem"
        '
        'SucursalBarButtonItem
        '
        Me.SucursalBarButtonItem.Caption = "Sucursales"
        Me.SucursalBarButtonItem.Id = 71
        Me.SucursalBarButtonItem.ImageOptions.Image = CType(resources.GetObject("SucursalBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.SucursalBarButtonItem.ImageOptions.LargeImage = CType(resources.GetObject("SucursalBarButtonItem.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.SucursalBarButtonItem.Name = "SucursalBarButtonItem"
        '
        'ProductoBarButtonItem
        '
        Me.ProductoBarButtonItem.Caption = "Productos/Servicios"
        Me.ProductoBarButtonItem.Id = 72
        Me.ProductoBarButtonItem.ImageOptions.Image = CType(resources.GetObject("ProductoBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.ProductoBarButtonItem.ImageOptions.LargeImage = CType(resources.GetObject("ProductoBarButtonItem.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.ProductoBarButtonItem.Name = "ProductoBarButtonItem"
        '
        'ATFBarButtonItem
        '
        Me.ATFBarButtonItem.Caption = "Autotransportes Federal"
        Me.ATFBarButtonItem.Id = 73
        Me.ATFBarButtonItem.ImageOptions.Image = CType(resources.GetObject("ATFBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.ATFBarButtonItem.ImageOptions.LargeImage = CType(resources.GetObject("ATFBarButtonItem.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.ATFBarButtonItem.Name = "ATFBarButtonItem"
        '
        'MercanciasBarButtonItem
        '
        Me.MercanciasBarButtonItem.Caption = "Mercancias Carta Porte"
        Me.MercanciasBarButtonItem.Id = 76
        Me.MercanciasBarButtonItem.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.MercanciasBarButtonItem.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.MercanciasBarButtonItem.Name = "MercanciasBarButtonItem"
        '
        'xTPM100010
        '
        Me.Appearance.Image = CType(resources.GetObject("xTPM100010.Appearance.Image"), System.Drawing.Image)
        Me.Appearance.Options.UseImage = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1042, 452)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.IconOptions.Icon = CType(resources.GetObject("xTPM100010.IconOptions.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "xTPM100010"
        Me.Text = "xTPM100010"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LargeImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SmallImageStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainApplicationMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CHKBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents CapturaPrefacturaBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SeriesFoliosBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ControlFoliosBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CertificadosBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DatosEmpresaBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GeneralConfigBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PendientesPorEmitirBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents EmitidosBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrefacturaATFBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrefacturaTMBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrefacturaTABarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrefacturaTFBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents ControlCatalogosBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AsistenteBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage3 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents OperadorBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PropietarioBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ArrendatarioBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents NotificadoBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UbicacionesBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage4 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents ClienteBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SucursalBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ProductoBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ATFBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ControlCapturasBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents InterfaseBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MercanciasBarButtonItem As DevExpress.XtraBars.BarButtonItem

End Class
End Namespace
