Namespace Forms
Partial Class CartaPorteForm
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        '
        'EmptySpaceItem35
        '
        Me.EmptySpaceItem35.TextSize = New System.Drawing.Size(0, 0)
        '
        'TFNombreAseguradoraLayoutControlItem
        '
        Me.TFNombreAseguradoraLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.TFNombreAseguradoraLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TFNombreAseguradoraLayoutControlItem.Control = Me.TFNombreAseguradoraTextEdit
        Me.TFNombreAseguradoraLayoutControlItem.Location = New System.Drawing.Point(0, 48)
        Me.TFNombreAseguradoraLayoutControlItem.MaxSize = New System.Drawing.Size(684, 24)
        Me.TFNombreAseguradoraLayoutControlItem.MinSize = New System.Drawing.Size(684, 24)
        Me.TFNombreAseguradoraLayoutControlItem.Name = "TFNombreAseguradoraLayoutControlItem"
        Me.TFNombreAseguradoraLayoutControlItem.Size = New System.Drawing.Size(684, 24)
        Me.TFNombreAseguradoraLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.TFNombreAseguradoraLayoutControlItem.Text = "Nombre Aseguradora"
        Me.TFNombreAseguradoraLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.TFNombreAseguradoraLayoutControlItem.TextSize = New System.Drawing.Size(120, 13)
        Me.TFNombreAseguradoraLayoutControlItem.TextToControlDistance = 5
        '
        'EmptySpaceItem36
        '
        Me.EmptySpaceItem36.AllowHotTrack = False
        Me.EmptySpaceItem36.Location = New System.Drawing.Point(684, 48)
        Me.EmptySpaceItem36.Name = "EmptySpaceItem36"
        Me.EmptySpaceItem36.Size = New System.Drawing.Size(582, 24)
        Me.EmptySpaceItem36.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup18
        '
        Me.LayoutControlGroup18.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem90, Me.LayoutControlItem92, Me.LayoutControlItem93, Me.LayoutControlItem94})
        Me.LayoutControlGroup18.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlGroup18.Name = "LayoutControlGroup18"
        Me.LayoutControlGroup18.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup18.Size = New System.Drawing.Size(616, 357)
        Me.LayoutControlGroup18.Text = "Derechos de Paso"
        '
        'LayoutControlItem90
        '
        Me.LayoutControlItem90.Control = Me.TFDerechosDePasoGridControl
        Me.LayoutControlItem90.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem90.Name = "LayoutControlItem90"
        Me.LayoutControlItem90.Size = New System.Drawing.Size(541, 330)
        Me.LayoutControlItem90.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem90.TextVisible = False
        '
        'LayoutControlItem92
        '
        Me.LayoutControlItem92.Control = Me.TFDerPasoAgregarSimpleButton
        Me.LayoutControlItem92.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem92.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem92.Location = New System.Drawing.Point(541, 0)
        Me.LayoutControlItem92.MaxSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem92.MinSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem92.Name = "LayoutControlItem92"
        Me.LayoutControlItem92.Size = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem92.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem92.Text = "LayoutControlItem10"
        Me.LayoutControlItem92.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem92.TextVisible = False
        '
        'LayoutControlItem93
        '
        Me.LayoutControlItem93.Control = Me.TFDerPasoEditarSimpleButton
        Me.LayoutControlItem93.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem93.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem93.Location = New System.Drawing.Point(541, 26)
        Me.LayoutControlItem93.MaxSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem93.MinSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem93.Name = "LayoutControlItem93"
        Me.LayoutControlItem93.Size = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem93.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem93.Text = "LayoutControlItem11"
        Me.LayoutControlItem93.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem93.TextVisible = False
        '
        'LayoutControlItem94
        '
        Me.LayoutControlItem94.Control = Me.TFDerPasoBorrarSimpleButton
        Me.LayoutControlItem94.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem94.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem94.Location = New System.Drawing.Point(541, 52)
        Me.LayoutControlItem94.MaxSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem94.MinSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem94.Name = "LayoutControlItem94"
        Me.LayoutControlItem94.Size = New System.Drawing.Size(69, 278)
        Me.LayoutControlItem94.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem94.Text = "LayoutControlItem12"
        Me.LayoutControlItem94.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem94.TextVisible = False
        '
        'LayoutControlGroup19
        '
        Me.LayoutControlGroup19.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem91, Me.LayoutControlItem95, Me.LayoutControlItem96, Me.LayoutControlItem97})
        Me.LayoutControlGroup19.Location = New System.Drawing.Point(616, 96)
        Me.LayoutControlGroup19.Name = "LayoutControlGroup19"
        Me.LayoutControlGroup19.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup19.Size = New System.Drawing.Size(650, 357)
        Me.LayoutControlGroup19.Text = "Carros"
        '
        'LayoutControlItem91
        '
        Me.LayoutControlItem91.Control = Me.TFCarrosGridControl
        Me.LayoutControlItem91.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem91.Name = "LayoutControlItem91"
        Me.LayoutControlItem91.Size = New System.Drawing.Size(575, 330)
        Me.LayoutControlItem91.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem91.TextVisible = False
        '
        'LayoutControlItem95
        '
        Me.LayoutControlItem95.Control = Me.TFCarrosAgregarSimpleButton
        Me.LayoutControlItem95.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem95.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem95.Location = New System.Drawing.Point(575, 0)
        Me.LayoutControlItem95.MaxSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem95.MinSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem95.Name = "LayoutControlItem95"
        Me.LayoutControlItem95.Size = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem95.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem95.Text = "LayoutControlItem10"
        Me.LayoutControlItem95.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem95.TextVisible = False
        '
        'LayoutControlItem96
        '
        Me.LayoutControlItem96.Control = Me.TFCarrosEditarSimpleButton
        Me.LayoutControlItem96.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem96.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem96.Location = New System.Drawing.Point(575, 26)
        Me.LayoutControlItem96.MaxSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem96.MinSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem96.Name = "LayoutControlItem96"
        Me.LayoutControlItem96.Size = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem96.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem96.Text = "LayoutControlItem11"
        Me.LayoutControlItem96.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem96.TextVisible = False
        '
        'LayoutControlItem97
        '
        Me.LayoutControlItem97.Control = Me.TFCarrosBorrarSimpleButton
        Me.LayoutControlItem97.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem97.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem97.Location = New System.Drawing.Point(575, 52)
        Me.LayoutControlItem97.MaxSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem97.MinSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem97.Name = "LayoutControlItem97"
        Me.LayoutControlItem97.Size = New System.Drawing.Size(69, 278)
        Me.LayoutControlItem97.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem97.Text = "LayoutControlItem12"
        Me.LayoutControlItem97.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem97.TextVisible = False
        '
        'AutoTransporteFederalCheckLayoutControlItem
        '
        Me.AutoTransporteFederalCheckLayoutControlItem.Control = Me.AutotransporteFederalCheckEdit
        Me.AutoTransporteFederalCheckLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.AutoTransporteFederalCheckLayoutControlItem.MaxSize = New System.Drawing.Size(140, 24)
        Me.AutoTransporteFederalCheckLayoutControlItem.MinSize = New System.Drawing.Size(140, 24)
        Me.AutoTransporteFederalCheckLayoutControlItem.Name = "AutoTransporteFederalCheckLayoutControlItem"
        Me.AutoTransporteFederalCheckLayoutControlItem.Size = New System.Drawing.Size(140, 24)
        Me.AutoTransporteFederalCheckLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.AutoTransporteFederalCheckLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.AutoTransporteFederalCheckLayoutControlItem.TextVisible = False
        '
        'TransporteMaritimoCheckLayoutControlItem
        '
        Me.TransporteMaritimoCheckLayoutControlItem.Control = Me.TransporteMaritimoCheckEdit
        Me.TransporteMaritimoCheckLayoutControlItem.Location = New System.Drawing.Point(140, 0)
        Me.TransporteMaritimoCheckLayoutControlItem.MaxSize = New System.Drawing.Size(123, 24)
        Me.TransporteMaritimoCheckLayoutControlItem.MinSize = New System.Drawing.Size(123, 24)
        Me.TransporteMaritimoCheckLayoutControlItem.Name = "TransporteMaritimoCheckLayoutControlItem"
        Me.TransporteMaritimoCheckLayoutControlItem.Size = New System.Drawing.Size(123, 24)
        Me.TransporteMaritimoCheckLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.TransporteMaritimoCheckLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.TransporteMaritimoCheckLayoutControlItem.TextVisible = False
        '
        'TransporteAereoCheckLayoutControlItem
        '
        Me.TransporteAereoCheckLayoutControlItem.Control = Me.TransporteAereoCheckEdit
        Me.TransporteAereoCheckLayoutControlItem.Location = New System.Drawing.Point(263, 0)
        Me.TransporteAereoCheckLayoutControlItem.MaxSize = New System.Drawing.Size(112, 24)
        Me.TransporteAereoCheckLayoutControlItem.MinSize = New System.Drawing.Size(112, 24)
        Me.TransporteAereoCheckLayoutControlItem.Name = "TransporteAereoCheckLayoutControlItem"
        Me.TransporteAereoCheckLayoutControlItem.Size = New System.Drawing.Size(112, 24)
        Me.TransporteAereoCheckLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.TransporteAereoCheckLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.TransporteAereoCheckLayoutControlItem.TextVisible = False
        '
        'TransporteFerroviarioCheckLayoutControlItem
        '
        Me.TransporteFerroviarioCheckLayoutControlItem.Control = Me.TransporteFerroviarioCheckEdit
        Me.TransporteFerroviarioCheckLayoutControlItem.Location = New System.Drawing.Point(375, 0)
        Me.TransporteFerroviarioCheckLayoutControlItem.MaxSize = New System.Drawing.Size(135, 24)
        Me.TransporteFerroviarioCheckLayoutControlItem.MinSize = New System.Drawing.Size(135, 24)
        Me.TransporteFerroviarioCheckLayoutControlItem.Name = "TransporteFerroviarioCheckLayoutControlItem"
        Me.TransporteFerroviarioCheckLayoutControlItem.Size = New System.Drawing.Size(897, 24)
        Me.TransporteFerroviarioCheckLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.TransporteFerroviarioCheckLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.TransporteFerroviarioCheckLayoutControlItem.TextVisible = False
        '
        'MercanciasLayoutControlGroup
        '
        Me.MercanciasLayoutControlGroup.ExpandButtonVisible = True
        Me.MercanciasLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.MercPesoBrutoTotalLayoutControlItem, Me.MercUnidadPesoLayoutControlItem, Me.MercNumTotalMercanciasLayoutControlItem, Me.MercCargoPorTasacionLayoutControlItem, Me.EmptySpaceItem4, Me.MercPesoNetoTotalLayoutControlItem, Me.LayoutControlGroup29})
        Me.MercanciasLayoutControlGroup.Location = New System.Drawing.Point(0, 0)
        Me.MercanciasLayoutControlGroup.Name = "MercanciasLayoutControlGroup"
        Me.MercanciasLayoutControlGroup.Size = New System.Drawing.Size(1272, 506)
        Me.MercanciasLayoutControlGroup.Text = "Mercancias"
        '
        'MercPesoBrutoTotalLayoutControlItem
        '
        Me.MercPesoBrutoTotalLayoutControlItem.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MercPesoBrutoTotalLayoutControlItem.AppearanceItemCaption.Options.UseForeColor = True
        Me.MercPesoBrutoTotalLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.MercPesoBrutoTotalLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.MercPesoBrutoTotalLayoutControlItem.Control = Me.MercPesoBrutoTotalSpinEdit
        Me.MercPesoBrutoTotalLayoutControlItem.Location = New System.Drawing.Point(374, 0)
        Me.MercPesoBrutoTotalLayoutControlItem.MinSize = New System.Drawing.Size(50, 25)
        Me.MercPesoBrutoTotalLayoutControlItem.Name = "MercPesoBrutoTotalLayoutControlItem"
        Me.MercPesoBrutoTotalLayoutControlItem.Size = New System.Drawing.Size(178, 25)
        Me.MercPesoBrutoTotalLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.MercPesoBrutoTotalLayoutControlItem.Text = "Peso Bruto Total"
        Me.MercPesoBrutoTotalLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.MercPesoBrutoTotalLayoutControlItem.TextSize = New System.Drawing.Size(100, 13)
        Me.MercPesoBrutoTotalLayoutControlItem.TextToControlDistance = 5
        '
        'MercUnidadPesoLayoutControlItem
        '
        Me.MercUnidadPesoLayoutControlItem.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MercUnidadPesoLayoutControlItem.AppearanceItemCaption.Options.UseForeColor = True
        Me.MercUnidadPesoLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.MercUnidadPesoLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.MercUnidadPesoLayoutControlItem.Control = Me.MercUnidadPesoButtonEdit
        Me.MercUnidadPesoLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.MercUnidadPesoLayoutControlItem.MaxSize = New System.Drawing.Size(170, 24)
        Me.MercUnidadPesoLayoutControlItem.MinSize = New System.Drawing.Size(170, 24)
        Me.MercUnidadPesoLayoutControlItem.Name = "MercUnidadPesoLayoutControlItem"
        Me.MercUnidadPesoLayoutControlItem.Size = New System.Drawing.Size(170, 25)
        Me.MercUnidadPesoLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.MercUnidadPesoLayoutControlItem.Text = "Unidad Peso"
        Me.MercUnidadPesoLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.MercUnidadPesoLayoutControlItem.TextSize = New System.Drawing.Size(70, 13)
        Me.MercUnidadPesoLayoutControlItem.TextToControlDistance = 5
        '
        'MercNumTotalMercanciasLayoutControlItem
        '
        Me.MercNumTotalMercanciasLayoutControlItem.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MercNumTotalMercanciasLayoutControlItem.AppearanceItemCaption.Options.UseForeColor = True
        Me.MercNumTotalMercanciasLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.MercNumTotalMercanciasLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.MercNumTotalMercanciasLayoutControlItem.Control = Me.MercNumTotalMercanciaSpinEdit
        Me.MercNumTotalMercanciasLayoutControlItem.Location = New System.Drawing.Point(170, 0)
        Me.MercNumTotalMercanciasLayoutControlItem.MaxSize = New System.Drawing.Size(204, 24)
        Me.MercNumTotalMercanciasLayoutControlItem.MinSize = New System.Drawing.Size(204, 24)
        Me.MercNumTotalMercanciasLayoutControlItem.Name = "MercNumTotalMercanciasLayoutControlItem"
        Me.MercNumTotalMercanciasLayoutControlItem.Size = New System.Drawing.Size(204, 25)
        Me.MercNumTotalMercanciasLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.MercNumTotalMercanciasLayoutControlItem.Text = "Núm Total Mercancias"
        Me.MercNumTotalMercanciasLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.MercNumTotalMercanciasLayoutControlItem.TextSize = New System.Drawing.Size(130, 13)
        Me.MercNumTotalMercanciasLayoutControlItem.TextToControlDistance = 5
        '
        'MercCargoPorTasacionLayoutControlItem
        '
        Me.MercCargoPorTasacionLayoutControlItem.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MercCargoPorTasacionLayoutControlItem.AppearanceItemCaption.Options.UseForeColor = True
        Me.MercCargoPorTasacionLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.MercCargoPorTasacionLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.MercCargoPorTasacionLayoutControlItem.Control = Me.MercCargoPorTasacionSpinEdit
        Me.MercCargoPorTasacionLayoutControlItem.Location = New System.Drawing.Point(752, 0)
        Me.MercCargoPorTasacionLayoutControlItem.MaxSize = New System.Drawing.Size(220, 0)
        Me.MercCargoPorTasacionLayoutControlItem.MinSize = New System.Drawing.Size(220, 25)
        Me.MercCargoPorTasacionLayoutControlItem.Name = "MercCargoPorTasacionLayoutControlItem"
        Me.MercCargoPorTasacionLayoutControlItem.Size = New System.Drawing.Size(220, 25)
        Me.MercCargoPorTasacionLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.MercCargoPorTasacionLayoutControlItem.Text = "Cargo por Tasación"
        Me.MercCargoPorTasacionLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.MercCargoPorTasacionLayoutControlItem.TextSize = New System.Drawing.Size(120, 13)
        Me.MercCargoPorTasacionLayoutControlItem.TextToControlDistance = 5
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(972, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(300, 25)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'MercPesoNetoTotalLayoutControlItem
        '
        Me.MercPesoNetoTotalLayoutControlItem.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MercPesoNetoTotalLayoutControlItem.AppearanceItemCaption.Options.UseForeColor = True
        Me.MercPesoNetoTotalLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.MercPesoNetoTotalLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.MercPesoNetoTotalLayoutControlItem.Control = Me.MercPesoNetoTotalSpinEdit
        Me.MercPesoNetoTotalLayoutControlItem.Location = New System.Drawing.Point(552, 0)
        Me.MercPesoNetoTotalLayoutControlItem.MaxSize = New System.Drawing.Size(200, 24)
        Me.MercPesoNetoTotalLayoutControlItem.MinSize = New System.Drawing.Size(200, 24)
        Me.MercPesoNetoTotalLayoutControlItem.Name = "MercPesoNetoTotalLayoutControlItem"
        Me.MercPesoNetoTotalLayoutControlItem.Size = New System.Drawing.Size(200, 25)
        Me.MercPesoNetoTotalLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.MercPesoNetoTotalLayoutControlItem.Text = "Peso Neto Total"
        Me.MercPesoNetoTotalLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.MercPesoNetoTotalLayoutControlItem.TextSize = New System.Drawing.Size(100, 20)
        Me.MercPesoNetoTotalLayoutControlItem.TextToControlDistance = 5
        '
        'LayoutControlGroup29
        '
        Me.LayoutControlGroup29.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem26, Me.LayoutControlItem27, Me.LayoutControlItem28, Me.LayoutControlItem5})
        Me.LayoutControlGroup29.Location = New System.Drawing.Point(0, 25)
        Me.LayoutControlGroup29.Name = "LayoutControlGroup29"
        Me.LayoutControlGroup29.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup29.Size = New System.Drawing.Size(1272, 481)
        Me.LayoutControlGroup29.Text = "Mercancías"
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.MercBorrarSimpleButton
        Me.LayoutControlItem26.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem26.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(1197, 52)
        Me.LayoutControlItem26.MaxSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem26.MinSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(69, 402)
        Me.LayoutControlItem26.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem26.Text = "LayoutControlItem12"
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.MercEditarSimpleButton
        Me.LayoutControlItem27.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem27.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(1197, 26)
        Me.LayoutControlItem27.MaxSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem27.MinSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem27.Text = "LayoutControlItem11"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.MercAgregarSimpleButton
        Me.LayoutControlItem28.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem28.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(1197, 0)
        Me.LayoutControlItem28.MaxSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem28.MinSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem28.Text = "LayoutControlItem10"
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.MercanciasGridControl
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(1197, 454)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'UbicacionesLayoutControlGroup
        '
        Me.UbicacionesLayoutControlGroup.ExpandButtonVisible = True
        Me.UbicacionesLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup4})
        Me.UbicacionesLayoutControlGroup.Location = New System.Drawing.Point(0, 0)
        Me.UbicacionesLayoutControlGroup.Name = "UbicacionesLayoutControlGroup"
        Me.UbicacionesLayoutControlGroup.Size = New System.Drawing.Size(1272, 506)
        Me.UbicacionesLayoutControlGroup.Text = "Ubicaciones"
        '
        'TabbedControlGroup4
        '
        Me.TabbedControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup4.Name = "TabbedControlGroup4"
        Me.TabbedControlGroup4.SelectedTabPage = Me.LayoutControlGroup22
        Me.TabbedControlGroup4.Size = New System.Drawing.Size(1272, 506)
        Me.TabbedControlGroup4.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup22, Me.LayoutControlGroup23, Me.LayoutControlGroup24})
        '
        'LayoutControlGroup22
        '
        Me.LayoutControlGroup22.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup22.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup22.Name = "LayoutControlGroup22"
        Me.LayoutControlGroup22.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup22.Size = New System.Drawing.Size(1248, 459)
        Me.LayoutControlGroup22.Text = "Origen Inicial"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.CtrL_UbicacionOrigen
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1248, 459)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlGroup23
        '
        Me.LayoutControlGroup23.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem89})
        Me.LayoutControlGroup23.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup23.Name = "LayoutControlGroup23"
        Me.LayoutControlGroup23.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup23.Size = New System.Drawing.Size(1248, 459)
        Me.LayoutControlGroup23.Text = "Destino Final"
        '
        'LayoutControlItem89
        '
        Me.LayoutControlItem89.Control = Me.CtrL_UbicacionDestino
        Me.LayoutControlItem89.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem89.Name = "LayoutControlItem89"
        Me.LayoutControlItem89.Size = New System.Drawing.Size(1248, 459)
        Me.LayoutControlItem89.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem89.TextVisible = False
        '
        'LayoutControlGroup24
        '
        Me.LayoutControlGroup24.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItem131, Me.LayoutControlItem25})
        Me.LayoutControlGroup24.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup24.Name = "LayoutControlGroup24"
        Me.LayoutControlGroup24.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup24.Size = New System.Drawing.Size(1248, 459)
        Me.LayoutControlGroup24.Text = "Origenes/Destinos Intermedios"
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.UbicacionesGridControl
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(1140, 459)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.UbicBorrarSimpleButton
        Me.LayoutControlItem20.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem20.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(1140, 78)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(108, 26)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(108, 26)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(108, 381)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.Text = "LayoutControlItem12"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.UbicEditarSimpleButton
        Me.LayoutControlItem21.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem21.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(1140, 52)
        Me.LayoutControlItem21.MaxSize = New System.Drawing.Size(108, 26)
        Me.LayoutControlItem21.MinSize = New System.Drawing.Size(108, 26)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(108, 26)
        Me.LayoutControlItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem21.Text = "LayoutControlItem11"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem131
        '
        Me.LayoutControlItem131.Control = Me.UbicAgregarDestinoSimpleButton
        Me.LayoutControlItem131.Location = New System.Drawing.Point(1140, 26)
        Me.LayoutControlItem131.MaxSize = New System.Drawing.Size(108, 26)
        Me.LayoutControlItem131.MinSize = New System.Drawing.Size(108, 26)
        Me.LayoutControlItem131.Name = "LayoutControlItem131"
        Me.LayoutControlItem131.Size = New System.Drawing.Size(108, 26)
        Me.LayoutControlItem131.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem131.Text = "Agregar Destino"
        Me.LayoutControlItem131.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem131.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.UbicAgregarOrigenSimpleButton
        Me.LayoutControlItem25.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem25.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(1140, 0)
        Me.LayoutControlItem25.MaxSize = New System.Drawing.Size(108, 26)
        Me.LayoutControlItem25.MinSize = New System.Drawing.Size(108, 26)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(108, 26)
        Me.LayoutControlItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem25.Text = "LayoutControlItem10"
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        '
        'FiguraTransporteLayoutControlGroup
        '
        Me.FiguraTransporteLayoutControlGroup.ExpandButtonVisible = True
        Me.FiguraTransporteLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup2, Me.ClaveTransporteLayoutControlItem, Me.EmptySpaceItem7})
        Me.FiguraTransporteLayoutControlGroup.Location = New System.Drawing.Point(0, 0)
        Me.FiguraTransporteLayoutControlGroup.Name = "FiguraTransporteLayoutControlGroup"
        Me.FiguraTransporteLayoutControlGroup.Size = New System.Drawing.Size(1272, 506)
        Me.FiguraTransporteLayoutControlGroup.Text = "Figura Transporte"
        '
        'TabbedControlGroup2
        '
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 24)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.TabbedControlGroup2.SelectedTabPage = Me.OperadoresLayoutControlGroup
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(1272, 482)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.OperadoresLayoutControlGroup, Me.LayoutControlGroup13, Me.LayoutControlGroup14, Me.LayoutControlGroup15})
        '
        'OperadoresLayoutControlGroup
        '
        Me.OperadoresLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem10})
        Me.OperadoresLayoutControlGroup.Location = New System.Drawing.Point(0, 0)
        Me.OperadoresLayoutControlGroup.Name = "OperadoresLayoutControlGroup"
        Me.OperadoresLayoutControlGroup.Size = New System.Drawing.Size(1266, 453)
        Me.OperadoresLayoutControlGroup.Text = "Operadores"
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.OperadoresGridControl
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(1197, 453)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.OperEditarSimpleButton
        Me.LayoutControlItem11.Location = New System.Drawing.Point(1197, 26)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.OperBorrarSimpleButton
        Me.LayoutControlItem12.Location = New System.Drawing.Point(1197, 52)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(69, 401)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.OperAgregarSimpleButton
        Me.LayoutControlItem10.Location = New System.Drawing.Point(1197, 0)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlGroup13
        '
        Me.LayoutControlGroup13.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem22, Me.LayoutControlItem127})
        Me.LayoutControlGroup13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup13.Name = "LayoutControlGroup13"
        Me.LayoutControlGroup13.Size = New System.Drawing.Size(1266, 453)
        Me.LayoutControlGroup13.Text = "Propietarios"
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.PropBorrarSimpleButton
        Me.LayoutControlItem23.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(1197, 52)
        Me.LayoutControlItem23.MaxSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem23.MinSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(69, 401)
        Me.LayoutControlItem23.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem23.Text = "LayoutControlItem12"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.PropAgregarSimpleButton
        Me.LayoutControlItem24.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem24.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(1197, 0)
        Me.LayoutControlItem24.MaxSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem24.Text = "LayoutControlItem10"
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.PropEditarSimpleButton
        Me.LayoutControlItem22.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem22.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(1197, 26)
        Me.LayoutControlItem22.MaxSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem22.MinSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem22.Text = "LayoutControlItem11"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem127
        '
        Me.LayoutControlItem127.Control = Me.PropietariosGridControl
        Me.LayoutControlItem127.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem127.Name = "LayoutControlItem127"
        Me.LayoutControlItem127.Size = New System.Drawing.Size(1197, 453)
        Me.LayoutControlItem127.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem127.TextVisible = False
        '
        'LayoutControlGroup14
        '
        Me.LayoutControlGroup14.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem15, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem7})
        Me.LayoutControlGroup14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup14.Name = "LayoutControlGroup14"
        Me.LayoutControlGroup14.Size = New System.Drawing.Size(1266, 453)
        Me.LayoutControlGroup14.Text = "Arrendatarios"
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.ArreAgregarSimpleButton
        Me.LayoutControlItem15.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem15.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(1197, 0)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.Text = "LayoutControlItem10"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.ArreEditarSimpleButton
        Me.LayoutControlItem13.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(1197, 26)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Text = "LayoutControlItem11"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.ArreBorrarSimpleButton
        Me.LayoutControlItem14.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem14.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(1197, 52)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(69, 26)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(69, 401)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    End Sub


End Class
End Namespace
