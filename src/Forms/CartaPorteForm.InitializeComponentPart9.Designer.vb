Namespace Forms
Partial Class CartaPorteForm
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No utilice el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CartaPorteForm))
        Me.LayoutControlItem14.Text = "LayoutControlItem12"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        Me.LayoutControlItem7.Control = Me.ArrendatariosGridControl
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(1197, 453)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        Me.LayoutControlGroup15.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem17, Me.LayoutControlItem16, Me.LayoutControlItem18, Me.LayoutControlItem8})
        Me.LayoutControlGroup15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup15.Name = "LayoutControlGroup15"
        Me.LayoutControlGroup15.Size = New System.Drawing.Size(1266, 453)
        Me.LayoutControlGroup15.Text = "Notificados"
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.NotiBorrarSimpleButton
        Me.LayoutControlItem17.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem17.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(1197, 52)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(69, 401)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.Text = "LayoutControlItem12"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.NotiEditarSimpleButton
        Me.LayoutControlItem16.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(1197, 26)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Text = "LayoutControlItem11"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.NotiAgregarSimpleButton
        Me.LayoutControlItem18.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem18.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(1197, 0)
        Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.Text = "LayoutControlItem10"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.NotificadosGridControl
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(1197, 453)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'ClaveTransporteLayoutControlItem
        '
        Me.ClaveTransporteLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.ClaveTransporteLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ClaveTransporteLayoutControlItem.Control = Me.CveTransporteButtonEdit
        Me.ClaveTransporteLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.ClaveTransporteLayoutControlItem.MaxSize = New System.Drawing.Size(250, 24)
        Me.ClaveTransporteLayoutControlItem.MinSize = New System.Drawing.Size(250, 24)
        Me.ClaveTransporteLayoutControlItem.Name = "ClaveTransporteLayoutControlItem"
        Me.ClaveTransporteLayoutControlItem.Size = New System.Drawing.Size(250, 24)
        Me.ClaveTransporteLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.ClaveTransporteLayoutControlItem.Text = "Clave de transporte"
        Me.ClaveTransporteLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.ClaveTransporteLayoutControlItem.TextSize = New System.Drawing.Size(120, 13)
        Me.ClaveTransporteLayoutControlItem.TextToControlDistance = 5
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(250, 0)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(1022, 24)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'TransporteInternacionalLayoutControlItem
        '
        Me.TransporteInternacionalLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.TransporteInternacionalLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TransporteInternacionalLayoutControlItem.Control = Me.TranspInternacionalCheckEdit
        Me.TransporteInternacionalLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.TransporteInternacionalLayoutControlItem.Name = "TransporteInternacionalLayoutControlItem"
        Me.TransporteInternacionalLayoutControlItem.Size = New System.Drawing.Size(149, 24)
        Me.TransporteInternacionalLayoutControlItem.Text = "Transporte Internacional"
        Me.TransporteInternacionalLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.TransporteInternacionalLayoutControlItem.TextSize = New System.Drawing.Size(120, 20)
        Me.TransporteInternacionalLayoutControlItem.TextToControlDistance = 5
        '
        'EntradaSalidaLayoutControlItem
        '
        Me.EntradaSalidaLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EntradaSalidaLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EntradaSalidaLayoutControlItem.Control = Me.EntradaSalidaComboBoxEdit
        Me.EntradaSalidaLayoutControlItem.Location = New System.Drawing.Point(149, 0)
        Me.EntradaSalidaLayoutControlItem.Name = "EntradaSalidaLayoutControlItem"
        Me.EntradaSalidaLayoutControlItem.Size = New System.Drawing.Size(216, 24)
        Me.EntradaSalidaLayoutControlItem.Text = "Entrada o Salida"
        Me.EntradaSalidaLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.EntradaSalidaLayoutControlItem.TextSize = New System.Drawing.Size(120, 20)
        Me.EntradaSalidaLayoutControlItem.TextToControlDistance = 5
        '
        'ViaEntradaSalidaLayoutControlItem
        '
        Me.ViaEntradaSalidaLayoutControlItem.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.ViaEntradaSalidaLayoutControlItem.AppearanceItemCaption.Options.UseForeColor = True
        Me.ViaEntradaSalidaLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.ViaEntradaSalidaLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ViaEntradaSalidaLayoutControlItem.Control = Me.ViaEntradaSalidaButtonEdit
        Me.ViaEntradaSalidaLayoutControlItem.Location = New System.Drawing.Point(365, 0)
        Me.ViaEntradaSalidaLayoutControlItem.Name = "ViaEntradaSalidaLayoutControlItem"
        Me.ViaEntradaSalidaLayoutControlItem.Size = New System.Drawing.Size(266, 24)
        Me.ViaEntradaSalidaLayoutControlItem.Text = "Vía Entrada/Salida"
        Me.ViaEntradaSalidaLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.ViaEntradaSalidaLayoutControlItem.TextSize = New System.Drawing.Size(130, 20)
        Me.ViaEntradaSalidaLayoutControlItem.TextToControlDistance = 5
        '
        'TotalDistanciaRecorridaLayoutControlItem
        '
        Me.TotalDistanciaRecorridaLayoutControlItem.Control = Me.TotalDIstanciaRecorridaSpinEdit
        Me.TotalDistanciaRecorridaLayoutControlItem.Location = New System.Drawing.Point(631, 0)
        Me.TotalDistanciaRecorridaLayoutControlItem.Name = "TotalDistanciaRecorridaLayoutControlItem"
        Me.TotalDistanciaRecorridaLayoutControlItem.Size = New System.Drawing.Size(301, 24)
        Me.TotalDistanciaRecorridaLayoutControlItem.Text = "Total Distancia Recorrida"
        Me.TotalDistanciaRecorridaLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.TotalDistanciaRecorridaLayoutControlItem.TextSize = New System.Drawing.Size(119, 13)
        Me.TotalDistanciaRecorridaLayoutControlItem.TextToControlDistance = 5
        '
        'EmptySpaceItem19
        '
        Me.EmptySpaceItem19.AllowHotTrack = False
        Me.EmptySpaceItem19.Location = New System.Drawing.Point(932, 0)
        Me.EmptySpaceItem19.Name = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Size = New System.Drawing.Size(346, 24)
        Me.EmptySpaceItem19.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup28
        '
        Me.LayoutControlGroup28.ExpandButtonVisible = True
        Me.LayoutControlGroup28.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.CondicionesDePagoLayoutControlItem, Me.MetodoPagoLayoutControlItem, Me.FormaPagoLayoutControlItem, Me.MonedaLayoutControlItem, Me.NumOrdenLayoutControlItem, Me.EmptySpaceItem1, Me.EmptySpaceItem41, Me.EmptySpaceItem43, Me.LayoutControlGroup1})
        Me.LayoutControlGroup28.Location = New System.Drawing.Point(0, 342)
        Me.LayoutControlGroup28.Name = "LayoutControlGroup28"
        Me.LayoutControlGroup28.Size = New System.Drawing.Size(1302, 143)
        Me.LayoutControlGroup28.Text = "Comprobante"
        '
        'CondicionesDePagoLayoutControlItem
        '
        Me.CondicionesDePagoLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.CondicionesDePagoLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CondicionesDePagoLayoutControlItem.Control = Me.CondPagoTextEdit
        Me.CondicionesDePagoLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.CondicionesDePagoLayoutControlItem.Name = "CondicionesDePagoLayoutControlItem"
        Me.CondicionesDePagoLayoutControlItem.Size = New System.Drawing.Size(210, 24)
        Me.CondicionesDePagoLayoutControlItem.Text = "Condiciones de Pago"
        Me.CondicionesDePagoLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.CondicionesDePagoLayoutControlItem.TextSize = New System.Drawing.Size(100, 20)
        Me.CondicionesDePagoLayoutControlItem.TextToControlDistance = 5
        '
        'MetodoPagoLayoutControlItem
        '
        Me.MetodoPagoLayoutControlItem.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MetodoPagoLayoutControlItem.AppearanceItemCaption.Options.UseForeColor = True
        Me.MetodoPagoLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.MetodoPagoLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.MetodoPagoLayoutControlItem.Control = Me.MetodoPagoButtonEdit
        Me.MetodoPagoLayoutControlItem.Location = New System.Drawing.Point(210, 0)
        Me.MetodoPagoLayoutControlItem.Name = "MetodoPagoLayoutControlItem"
        Me.MetodoPagoLayoutControlItem.Size = New System.Drawing.Size(218, 24)
        Me.MetodoPagoLayoutControlItem.Text = "Método de Pago"
        Me.MetodoPagoLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.MetodoPagoLayoutControlItem.TextSize = New System.Drawing.Size(100, 20)
        Me.MetodoPagoLayoutControlItem.TextToControlDistance = 5
        '
        'FormaPagoLayoutControlItem
        '
        Me.FormaPagoLayoutControlItem.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FormaPagoLayoutControlItem.AppearanceItemCaption.Options.UseForeColor = True
        Me.FormaPagoLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.FormaPagoLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FormaPagoLayoutControlItem.Control = Me.FormaPagoButtonEdit
        Me.FormaPagoLayoutControlItem.Location = New System.Drawing.Point(428, 0)
        Me.FormaPagoLayoutControlItem.Name = "FormaPagoLayoutControlItem"
        Me.FormaPagoLayoutControlItem.Size = New System.Drawing.Size(217, 24)
        Me.FormaPagoLayoutControlItem.Text = "Forma de Pago"
        Me.FormaPagoLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.FormaPagoLayoutControlItem.TextSize = New System.Drawing.Size(100, 20)
        Me.FormaPagoLayoutControlItem.TextToControlDistance = 5
        '
        'MonedaLayoutControlItem
        '
        Me.MonedaLayoutControlItem.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MonedaLayoutControlItem.AppearanceItemCaption.Options.UseForeColor = True
        Me.MonedaLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.MonedaLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.MonedaLayoutControlItem.Control = Me.MonedaButtonEdit
        Me.MonedaLayoutControlItem.Location = New System.Drawing.Point(0, 24)
        Me.MonedaLayoutControlItem.Name = "MonedaLayoutControlItem"
        Me.MonedaLayoutControlItem.Size = New System.Drawing.Size(210, 24)
        Me.MonedaLayoutControlItem.Text = "Moneda"
        Me.MonedaLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.MonedaLayoutControlItem.TextSize = New System.Drawing.Size(100, 20)
        Me.MonedaLayoutControlItem.TextToControlDistance = 5
        '
        'NumOrdenLayoutControlItem
        '
        Me.NumOrdenLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.NumOrdenLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NumOrdenLayoutControlItem.Control = Me.NumOrdenTextEdit
        Me.NumOrdenLayoutControlItem.Location = New System.Drawing.Point(210, 24)
        Me.NumOrdenLayoutControlItem.Name = "NumOrdenLayoutControlItem"
        Me.NumOrdenLayoutControlItem.Size = New System.Drawing.Size(218, 24)
        Me.NumOrdenLayoutControlItem.Text = "No. de Orden"
        Me.NumOrdenLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.NumOrdenLayoutControlItem.TextSize = New System.Drawing.Size(100, 20)
        Me.NumOrdenLayoutControlItem.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(645, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(417, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem41
        '
        Me.EmptySpaceItem41.AllowHotTrack = False
        Me.EmptySpaceItem41.Location = New System.Drawing.Point(428, 24)
        Me.EmptySpaceItem41.Name = "EmptySpaceItem41"
        Me.EmptySpaceItem41.Size = New System.Drawing.Size(634, 24)
        Me.EmptySpaceItem41.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem43
        '
        Me.EmptySpaceItem43.AllowHotTrack = False
        Me.EmptySpaceItem43.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem43.Name = "EmptySpaceItem43"
        Me.EmptySpaceItem43.Size = New System.Drawing.Size(1062, 50)
        Me.EmptySpaceItem43.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SubtotalLayoutControlItem, Me.DescuentoLayoutControlItem, Me.IVACalculadoLayoutControlItem, Me.TotalAPagarLayoutControlItem})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(1062, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(216, 98)
        Me.LayoutControlGroup1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Text = "Totales"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'SubtotalLayoutControlItem
        '
        Me.SubtotalLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SubtotalLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SubtotalLayoutControlItem.Control = Me.SubtotalTextEdit
        Me.SubtotalLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.SubtotalLayoutControlItem.Name = "SubtotalLayoutControlItem"
        Me.SubtotalLayoutControlItem.Size = New System.Drawing.Size(214, 24)
        Me.SubtotalLayoutControlItem.Text = "Subtotal"
        Me.SubtotalLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SubtotalLayoutControlItem.TextSize = New System.Drawing.Size(80, 20)
        Me.SubtotalLayoutControlItem.TextToControlDistance = 5
        '
        'DescuentoLayoutControlItem
        '
        Me.DescuentoLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.DescuentoLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DescuentoLayoutControlItem.Control = Me.DescuentoTextEdit
        Me.DescuentoLayoutControlItem.Location = New System.Drawing.Point(0, 24)
        Me.DescuentoLayoutControlItem.Name = "DescuentoLayoutControlItem"
        Me.DescuentoLayoutControlItem.Size = New System.Drawing.Size(214, 24)
        Me.DescuentoLayoutControlItem.Text = "Descuento"
        Me.DescuentoLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.DescuentoLayoutControlItem.TextSize = New System.Drawing.Size(80, 20)
        Me.DescuentoLayoutControlItem.TextToControlDistance = 5
        '
        'IVACalculadoLayoutControlItem
        '
        Me.IVACalculadoLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.IVACalculadoLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.IVACalculadoLayoutControlItem.Control = Me.IVACalculadoTextEdit
        Me.IVACalculadoLayoutControlItem.Location = New System.Drawing.Point(0, 48)
        Me.IVACalculadoLayoutControlItem.Name = "IVACalculadoLayoutControlItem"
        Me.IVACalculadoLayoutControlItem.Size = New System.Drawing.Size(214, 24)
        Me.IVACalculadoLayoutControlItem.Text = "IVA Calculado"
        Me.IVACalculadoLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.IVACalculadoLayoutControlItem.TextSize = New System.Drawing.Size(80, 20)
        Me.IVACalculadoLayoutControlItem.TextToControlDistance = 5
        '
        'TotalAPagarLayoutControlItem
        '
        Me.TotalAPagarLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.TotalAPagarLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TotalAPagarLayoutControlItem.Control = Me.TotalAPagarTextEdit
        Me.TotalAPagarLayoutControlItem.Location = New System.Drawing.Point(0, 72)
        Me.TotalAPagarLayoutControlItem.Name = "TotalAPagarLayoutControlItem"
        Me.TotalAPagarLayoutControlItem.Size = New System.Drawing.Size(214, 24)
        Me.TotalAPagarLayoutControlItem.Text = "Total a Pagar"
        Me.TotalAPagarLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.TotalAPagarLayoutControlItem.TextSize = New System.Drawing.Size(80, 20)
        Me.TotalAPagarLayoutControlItem.TextToControlDistance = 5
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.ExpandButtonVisible = True
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem11, Me.LayoutControlItem132, Me.LayoutControlItem135, Me.LayoutControlItem134, Me.LayoutControlItem133})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 485)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(1302, 241)
        Me.LayoutControlGroup6.Text = "Conceptos"
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 204)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(1296, 10)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem132
        '
        Me.LayoutControlItem132.Control = Me.ConceptosGridControl
        Me.LayoutControlItem132.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem132.Name = "LayoutControlItem132"
        Me.LayoutControlItem132.Size = New System.Drawing.Size(1227, 204)
        Me.LayoutControlItem132.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem132.TextVisible = False
        '
        'LayoutControlItem135
        '
        Me.LayoutControlItem135.Control = Me.ConcAgregarSimpleButton
        Me.LayoutControlItem135.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem135.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem135.Location = New System.Drawing.Point(1227, 0)
        Me.LayoutControlItem135.MaxSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem135.MinSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem135.Name = "LayoutControlItem135"
        Me.LayoutControlItem135.Size = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem135.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem135.Text = "LayoutControlItem10"
        Me.LayoutControlItem135.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem135.TextVisible = False
        '
        'LayoutControlItem134
        '
        Me.LayoutControlItem134.Control = Me.ConcEditarSimpleButton
        Me.LayoutControlItem134.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem134.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem134.Location = New System.Drawing.Point(1227, 26)
        Me.LayoutControlItem134.MaxSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem134.MinSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem134.Name = "LayoutControlItem134"
        Me.LayoutControlItem134.Size = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem134.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem134.Text = "LayoutControlItem11"
        Me.LayoutControlItem134.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem134.TextVisible = False
        '
        'LayoutControlItem133
        '
        Me.LayoutControlItem133.Control = Me.ConcBorrarSimpleButton
        Me.LayoutControlItem133.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem133.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem133.Location = New System.Drawing.Point(1227, 52)
        Me.LayoutControlItem133.MaxSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem133.MinSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem133.Name = "LayoutControlItem133"
        Me.LayoutControlItem133.Size = New System.Drawing.Size(69, 152)
        Me.LayoutControlItem133.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem133.Text = "LayoutControlItem12"
        Me.LayoutControlItem133.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem133.TextVisible = False
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Opciones"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.GuardarBarButtonItem)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.GuardarBorradorBarButtonItem)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "General"
        '
        'GuardarBarButtonItem
        '
        Me.GuardarBarButtonItem.Caption = "Guardar"
        Me.GuardarBarButtonItem.Id = 9
        Me.GuardarBarButtonItem.ImageOptions.Image = CType(resources.GetObject("GuardarBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.GuardarBarButtonItem.ImageOptions.LargeImage = CType(resources.GetObject("GuardarBarButtonItem.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.GuardarBarButtonItem.Name = "GuardarBarButtonItem"
        '
        'GuardarBorradorBarButtonItem
        '
        Me.GuardarBorradorBarButtonItem.Caption = "Guardar Borrador"
        Me.GuardarBorradorBarButtonItem.Id = 10
        Me.GuardarBorradorBarButtonItem.ImageOptions.Image = CType(resources.GetObject("GuardarBorradorBarButtonItem.ImageOptions.Image"), System.Drawing.Image)
        Me.GuardarBorradorBarButtonItem.ImageOptions.LargeImage = CType(resources.GetObject("GuardarBorradorBarButtonItem.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.GuardarBorradorBarButtonItem.Name = "GuardarBorradorBarButtonItem"
        '
        'CartaPorteForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1319, 767)
        Me.IconOptions.Icon = CType(resources.GetObject("xCPC100010.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "CartaPorteForm"
        Me.Text = "CAPTURA DE PRE-FACTURA"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TFCarrosContenedoresGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TFCarrosGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TFCarrosGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CantidadTransportaGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MercanciasGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MercanciasGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.ATFNumPolizaSeguroTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConceptosGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConceptosGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotificadosGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotificadosGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArrendatariosGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArrendatariosGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PropietariosGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PropietariosGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumRegIdTribTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumOrdenTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CondPagoTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CorreoTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferenciaTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumInteriorTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumExteriorTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalleTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RazonSocialTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NombreComercialTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalDIstanciaRecorridaSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ViaEntradaSalidaButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EntradaSalidaComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TranspInternacionalCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TFDerechosDePasoGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TFDerechosDePasoGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TFConcecionarioButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TFNumPolizaSeguroTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TFNombreAseguradoraTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TFTipoDeServicioButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TAResidenciaFiscalEmbarcadorButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TANumRegTribEmbarcadorTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TANombreEmbarcadorTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TARFCEmbarcadorButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TAResidenciaFiscalTransportistaButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TACodigoTransportistaButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TANumRegTribTransportistaTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TANombreTransportistaTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TARFCTransportistaButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TALugarContratoTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TANumeroGuiaTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TANumPolizaSeguroTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TANombreAseguradoraTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TAMatriculaAeronaveTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TANumPermisoSCTTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TAPermisoSCTButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MercPesoNetoTotalSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMNumConocimientoEmbarcacionTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMNumViajeTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMNumAutorizacionNavieroButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMNombreAgenteNavieroTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMLineaNavieraTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMCaladoSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMMangaSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMEsloraSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMNumCertificadoITCTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMTipoCargaButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMUnidadesDeArqueoBrutoSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMNacionalidadEmbarcacionButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMNombreEmbarcacionTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMAnioEmbarcacionSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMNumeroOMITextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMMatriculaTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMTipoEmbarcacionButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMNumPolizaSeguroTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMNombreAseguradoraTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMNumPermisoSCTTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMPermisoSCTButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMContenedoresGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMContenedoresGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ATFRemolquesGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ATFRemolquesGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ATFAnioModeloSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ATFPlacaVMTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ATFConfigVehicularButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ATFNombreAsegTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ATFNumPermSCTTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ATFPermSCTButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MercUnidadPesoButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UbicacionesGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UbicacionesGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OperadoresGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OperadoresGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CveTransporteButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExpedidoEnButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RFCReceptorButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MercNumTotalMercanciaSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MercPesoBrutoTotalSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MercCargoPorTasacionSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AutotransporteFederalCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TransporteMaritimoCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TransporteAereoCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TransporteFerroviarioCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaisButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodigoPostalButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EstadoButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MunicipioButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LocalidadButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColoniaButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MetodoPagoButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FormaPagoButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UsoCFDIButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MonedaButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubtotalTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescuentoTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IVACalculadoTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalAPagarTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResidenciaFiscalButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ATFButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExpedidoEnLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RFCReceptorLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaisLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EstadoLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodigoPostalLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MunicipioLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LocalidadLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColoniaLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalleLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumeroExteriorLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferenciaLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumeroInteriorLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NombreComercialLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RazonSocialLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CorreoLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResidenciaFiscalLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UsoCFDILayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumRegIdTribLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TransporteLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TiposTransporteTabbedControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AutotransporteFederalLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ATFPermisoSCTLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ATFConfigVehicularLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ATFNumPermisoSCTLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ATFPlacaVMLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ATFAnioModeloVMLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ATFNombreAseguradoraLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ATFNumPolizaSeguroLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ATFLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TransporteMaritimoLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMPermisoSCTLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMNombreAseguradoraLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMNumPermisoSCTLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMNumPolizaSeguroLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
End Namespace
