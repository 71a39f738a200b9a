Namespace Controles
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class CTRL_DatosEmpresa
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.TextEditTelefono = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditCP = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditEstado = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditPais = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditMunicipio = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditLocalidad = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditColonia = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditReferencia = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditNI = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditNE = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditCalle = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditRS = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditRFC = New DevExpress.XtraEditors.TextEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.TextEditTelefono.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditEstado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditPais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditMunicipio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditLocalidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditColonia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditReferencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditNI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditNE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditCalle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditRS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditRFC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.TextEditTelefono)
        Me.LayoutControl1.Controls.Add(Me.TextEditCP)
        Me.LayoutControl1.Controls.Add(Me.TextEditEstado)
        Me.LayoutControl1.Controls.Add(Me.TextEditPais)
        Me.LayoutControl1.Controls.Add(Me.TextEditMunicipio)
        Me.LayoutControl1.Controls.Add(Me.TextEditLocalidad)
        Me.LayoutControl1.Controls.Add(Me.TextEditColonia)
        Me.LayoutControl1.Controls.Add(Me.TextEditReferencia)
        Me.LayoutControl1.Controls.Add(Me.TextEditNI)
        Me.LayoutControl1.Controls.Add(Me.TextEditNE)
        Me.LayoutControl1.Controls.Add(Me.TextEditCalle)
        Me.LayoutControl1.Controls.Add(Me.TextEditRS)
        Me.LayoutControl1.Controls.Add(Me.TextEditRFC)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(627, 346)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'TextEditTelefono
        '
        Me.TextEditTelefono.Location = New System.Drawing.Point(102, 300)
        Me.TextEditTelefono.Name = "TextEditTelefono"
        Me.TextEditTelefono.Properties.UseReadOnlyAppearance = False
        Me.TextEditTelefono.Size = New System.Drawing.Size(513, 20)
        Me.TextEditTelefono.StyleController = Me.LayoutControl1
        Me.TextEditTelefono.TabIndex = 17
        '
        'TextEditCP
        '
        Me.TextEditCP.Location = New System.Drawing.Point(102, 276)
        Me.TextEditCP.Name = "TextEditCP"
        Me.TextEditCP.Properties.UseReadOnlyAppearance = False
        Me.TextEditCP.Size = New System.Drawing.Size(513, 20)
        Me.TextEditCP.StyleController = Me.LayoutControl1
        Me.TextEditCP.TabIndex = 16
        '
        'TextEditEstado
        '
        Me.TextEditEstado.Location = New System.Drawing.Point(102, 228)
        Me.TextEditEstado.Name = "TextEditEstado"
        Me.TextEditEstado.Properties.UseReadOnlyAppearance = False
        Me.TextEditEstado.Size = New System.Drawing.Size(513, 20)
        Me.TextEditEstado.StyleController = Me.LayoutControl1
        Me.TextEditEstado.TabIndex = 15
        '
        'TextEditPais
        '
        Me.TextEditPais.Location = New System.Drawing.Point(102, 252)
        Me.TextEditPais.Name = "TextEditPais"
        Me.TextEditPais.Properties.UseReadOnlyAppearance = False
        Me.TextEditPais.Size = New System.Drawing.Size(513, 20)
        Me.TextEditPais.StyleController = Me.LayoutControl1
        Me.TextEditPais.TabIndex = 14
        '
        'TextEditMunicipio
        '
        Me.TextEditMunicipio.Location = New System.Drawing.Point(102, 204)
        Me.TextEditMunicipio.Name = "TextEditMunicipio"
        Me.TextEditMunicipio.Properties.UseReadOnlyAppearance = False
        Me.TextEditMunicipio.Size = New System.Drawing.Size(513, 20)
        Me.TextEditMunicipio.StyleController = Me.LayoutControl1
        Me.TextEditMunicipio.TabIndex = 13
        '
        'TextEditLocalidad
        '
        Me.TextEditLocalidad.Location = New System.Drawing.Point(102, 180)
        Me.TextEditLocalidad.Name = "TextEditLocalidad"
        Me.TextEditLocalidad.Properties.UseReadOnlyAppearance = False
        Me.TextEditLocalidad.Size = New System.Drawing.Size(513, 20)
        Me.TextEditLocalidad.StyleController = Me.LayoutControl1
        Me.TextEditLocalidad.TabIndex = 12
        '
        'TextEditColonia
        '
        Me.TextEditColonia.Location = New System.Drawing.Point(102, 156)
        Me.TextEditColonia.Name = "TextEditColonia"
        Me.TextEditColonia.Properties.UseReadOnlyAppearance = False
        Me.TextEditColonia.Size = New System.Drawing.Size(513, 20)
        Me.TextEditColonia.StyleController = Me.LayoutControl1
        Me.TextEditColonia.TabIndex = 11
        '
        'TextEditReferencia
        '
        Me.TextEditReferencia.Location = New System.Drawing.Point(102, 132)
        Me.TextEditReferencia.Name = "TextEditReferencia"
        Me.TextEditReferencia.Properties.UseReadOnlyAppearance = False
        Me.TextEditReferencia.Size = New System.Drawing.Size(513, 20)
        Me.TextEditReferencia.StyleController = Me.LayoutControl1
        Me.TextEditReferencia.TabIndex = 10
        '
        'TextEditNI
        '
        Me.TextEditNI.Location = New System.Drawing.Point(102, 108)
        Me.TextEditNI.Name = "TextEditNI"
        Me.TextEditNI.Properties.UseReadOnlyAppearance = False
        Me.TextEditNI.Size = New System.Drawing.Size(513, 20)
        Me.TextEditNI.StyleController = Me.LayoutControl1
        Me.TextEditNI.TabIndex = 9
        '
        'TextEditNE
        '
        Me.TextEditNE.Location = New System.Drawing.Point(102, 84)
        Me.TextEditNE.Name = "TextEditNE"
        Me.TextEditNE.Properties.UseReadOnlyAppearance = False
        Me.TextEditNE.Size = New System.Drawing.Size(513, 20)
        Me.TextEditNE.StyleController = Me.LayoutControl1
        Me.TextEditNE.TabIndex = 8
        '
        'TextEditCalle
        '
        Me.TextEditCalle.Location = New System.Drawing.Point(102, 60)
        Me.TextEditCalle.Name = "TextEditCalle"
        Me.TextEditCalle.Properties.UseReadOnlyAppearance = False
        Me.TextEditCalle.Size = New System.Drawing.Size(513, 20)
        Me.TextEditCalle.StyleController = Me.LayoutControl1
        Me.TextEditCalle.TabIndex = 7
        '
        'TextEditRS
        '
        Me.TextEditRS.Location = New System.Drawing.Point(102, 36)
        Me.TextEditRS.Name = "TextEditRS"
        Me.TextEditRS.Properties.UseReadOnlyAppearance = False
        Me.TextEditRS.Size = New System.Drawing.Size(513, 20)
        Me.TextEditRS.StyleController = Me.LayoutControl1
        Me.TextEditRS.TabIndex = 6
        '
        'TextEditRFC
        '
        Me.TextEditRFC.Location = New System.Drawing.Point(102, 12)
        Me.TextEditRFC.Name = "TextEditRFC"
        Me.TextEditRFC.Properties.UseReadOnlyAppearance = False
        Me.TextEditRFC.Size = New System.Drawing.Size(513, 20)
        Me.TextEditRFC.StyleController = Me.LayoutControl1
        Me.TextEditRFC.TabIndex = 5
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.EmptySpaceItem1, Me.LayoutControlItem14})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(627, 346)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem2.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem2.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LayoutControlItem2.Control = Me.TextEditRFC
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(607, 24)
        Me.LayoutControlItem2.Text = "RFC"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(87, 16)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem3.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem3.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LayoutControlItem3.Control = Me.TextEditRS
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(607, 24)
        Me.LayoutControlItem3.Text = "Razon Social"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(87, 16)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem4.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem4.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LayoutControlItem4.Control = Me.TextEditCalle
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(607, 24)
        Me.LayoutControlItem4.Text = "Calle"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(87, 16)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem5.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem5.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LayoutControlItem5.Control = Me.TextEditNE
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(607, 24)
        Me.LayoutControlItem5.Text = "No. Exterior"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(87, 16)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem6.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LayoutControlItem6.Control = Me.TextEditNI
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(607, 24)
        Me.LayoutControlItem6.Text = "No. Interior"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(87, 16)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem7.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LayoutControlItem7.Control = Me.TextEditReferencia
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(607, 24)
        Me.LayoutControlItem7.Text = "Referencia"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(87, 16)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem8.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItem8.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem8.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem8.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem8.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LayoutControlItem8.Control = Me.TextEditColonia
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(607, 24)
        Me.LayoutControlItem8.Text = "Colonia"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(87, 16)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem9.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem9.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem9.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LayoutControlItem9.Control = Me.TextEditLocalidad
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 168)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(607, 24)
        Me.LayoutControlItem9.Text = "Localidad"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(87, 16)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem10.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItem10.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem10.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem10.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem10.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LayoutControlItem10.Control = Me.TextEditMunicipio
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 192)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(607, 24)
        Me.LayoutControlItem10.Text = "Municipio"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(87, 16)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem11.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItem11.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem11.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem11.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem11.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LayoutControlItem11.Control = Me.TextEditPais
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 240)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(607, 24)
        Me.LayoutControlItem11.Text = "Pais"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(87, 16)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem12.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItem12.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem12.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem12.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem12.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LayoutControlItem12.Control = Me.TextEditEstado
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 216)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(607, 24)
        Me.LayoutControlItem12.Text = "Estado"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(87, 16)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem13.AppearanceItemCaption.ForeColor = System.Drawing.Color.Red
        Me.LayoutControlItem13.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem13.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem13.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem13.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LayoutControlItem13.Control = Me.TextEditCP
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 264)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(607, 24)
        Me.LayoutControlItem13.Text = "Código Postal"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(87, 16)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 312)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(607, 14)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem14.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem14.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem14.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LayoutControlItem14.Control = Me.TextEditTelefono
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 288)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(607, 24)
        Me.LayoutControlItem14.Text = "Teléfono"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(87, 16)
        '
        'CTRL_DatosEmpresa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "CTRL_DatosEmpresa"
        Me.Size = New System.Drawing.Size(627, 346)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.TextEditTelefono.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditEstado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditPais.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditMunicipio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditLocalidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditColonia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditReferencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditNI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditNE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditCalle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditRS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditRFC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents TextEditRFC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextEditCalle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditRS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextEditNI As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditNE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextEditTelefono As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditCP As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditEstado As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditPais As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditMunicipio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditLocalidad As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditColonia As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditReferencia As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
