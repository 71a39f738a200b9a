Namespace Controles
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CTRL_Ubicacion
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.PaisButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.DistanciaRecorridaSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.FechaHoraDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.ReferenciaTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NumInteriorTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NumExteriorTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.IDUbicacionButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.CalleTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RFCButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.NombreTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NumRegIdTribTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ResidenciaFiscalButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.TipoEstacionButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.NumEstacionButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.NombreEstacionTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EstadoButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.MunicipioButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.LocalidadButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.ColoniaButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.CodigoPostalButtonEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.ExtranjeroCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.NavegacionTraficoComboBoxEdit = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.CalleLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ReferenciaLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PaisLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.MunicipioLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NumeroInteriorLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NumeroExteriorLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LocalidadLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EstadoLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CodigoPostalLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ColoniaLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.IDUbicacionLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.NumRegIdTribLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NombreLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ResidenciaFiscalLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RFCLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TipoEstacionLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DistanciaRecorridaLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.FechaHoraLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NumEstacionLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NombreEstacionLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NavegacionTraficoLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ExtranjeroLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.PaisButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DistanciaRecorridaSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FechaHoraDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FechaHoraDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferenciaTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumInteriorTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumExteriorTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IDUbicacionButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalleTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RFCButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NombreTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumRegIdTribTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResidenciaFiscalButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TipoEstacionButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEstacionButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NombreEstacionTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EstadoButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MunicipioButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LocalidadButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColoniaButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodigoPostalButtonEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExtranjeroCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavegacionTraficoComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalleLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferenciaLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaisLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MunicipioLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumeroInteriorLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumeroExteriorLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LocalidadLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EstadoLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodigoPostalLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColoniaLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IDUbicacionLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumRegIdTribLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NombreLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResidenciaFiscalLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RFCLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TipoEstacionLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DistanciaRecorridaLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FechaHoraLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumEstacionLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NombreEstacionLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavegacionTraficoLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExtranjeroLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.PaisButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.DistanciaRecorridaSpinEdit)
        Me.LayoutControl1.Controls.Add(Me.FechaHoraDateEdit)
        Me.LayoutControl1.Controls.Add(Me.ReferenciaTextEdit)
        Me.LayoutControl1.Controls.Add(Me.NumInteriorTextEdit)
        Me.LayoutControl1.Controls.Add(Me.NumExteriorTextEdit)
        Me.LayoutControl1.Controls.Add(Me.IDUbicacionButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.CalleTextEdit)
        Me.LayoutControl1.Controls.Add(Me.RFCButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.NombreTextEdit)
        Me.LayoutControl1.Controls.Add(Me.NumRegIdTribTextEdit)
        Me.LayoutControl1.Controls.Add(Me.ResidenciaFiscalButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.TipoEstacionButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.NumEstacionButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.NombreEstacionTextEdit)
        Me.LayoutControl1.Controls.Add(Me.EstadoButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.MunicipioButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.LocalidadButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.ColoniaButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.CodigoPostalButtonEdit)
        Me.LayoutControl1.Controls.Add(Me.ExtranjeroCheckEdit)
        Me.LayoutControl1.Controls.Add(Me.NavegacionTraficoComboBoxEdit)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(884, 13, 650, 400)
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(837, 342)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'PaisButtonEdit
        '
        Me.PaisButtonEdit.Location = New System.Drawing.Point(97, 201)
        Me.PaisButtonEdit.Name = "PaisButtonEdit"
        Me.PaisButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.PaisButtonEdit.Size = New System.Drawing.Size(121, 20)
        Me.PaisButtonEdit.StyleController = Me.LayoutControl1
        Me.PaisButtonEdit.TabIndex = 10
        '
        'DistanciaRecorridaSpinEdit
        '
        Me.DistanciaRecorridaSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.DistanciaRecorridaSpinEdit.Location = New System.Drawing.Point(675, 94)
        Me.DistanciaRecorridaSpinEdit.Name = "DistanciaRecorridaSpinEdit"
        Me.DistanciaRecorridaSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DistanciaRecorridaSpinEdit.Size = New System.Drawing.Size(141, 20)
        Me.DistanciaRecorridaSpinEdit.StyleController = Me.LayoutControl1
        Me.DistanciaRecorridaSpinEdit.TabIndex = 24
        '
        'FechaHoraDateEdit
        '
        Me.FechaHoraDateEdit.EditValue = New Date(2021, 1, 1, 0, 0, 0, 0)
        Me.FechaHoraDateEdit.Location = New System.Drawing.Point(135, 94)
        Me.FechaHoraDateEdit.Name = "FechaHoraDateEdit"
        Me.FechaHoraDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FechaHoraDateEdit.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.[True]
        Me.FechaHoraDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FechaHoraDateEdit.Properties.DisplayFormat.FormatString = "g"
        Me.FechaHoraDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FechaHoraDateEdit.Properties.Mask.EditMask = "g"
        Me.FechaHoraDateEdit.Size = New System.Drawing.Size(141, 20)
        Me.FechaHoraDateEdit.StyleController = Me.LayoutControl1
        Me.FechaHoraDateEdit.TabIndex = 22
        '
        'ReferenciaTextEdit
        '
        Me.ReferenciaTextEdit.Location = New System.Drawing.Point(97, 273)
        Me.ReferenciaTextEdit.Name = "ReferenciaTextEdit"
        Me.ReferenciaTextEdit.Size = New System.Drawing.Size(230, 20)
        Me.ReferenciaTextEdit.StyleController = Me.LayoutControl1
        Me.ReferenciaTextEdit.TabIndex = 18
        '
        'NumInteriorTextEdit
        '
        Me.NumInteriorTextEdit.Location = New System.Drawing.Point(436, 249)
        Me.NumInteriorTextEdit.Name = "NumInteriorTextEdit"
        Me.NumInteriorTextEdit.Size = New System.Drawing.Size(91, 20)
        Me.NumInteriorTextEdit.StyleController = Me.LayoutControl1
        Me.NumInteriorTextEdit.TabIndex = 15
        '
        'NumExteriorTextEdit
        '
        Me.NumExteriorTextEdit.Location = New System.Drawing.Point(636, 249)
        Me.NumExteriorTextEdit.Name = "NumExteriorTextEdit"
        Me.NumExteriorTextEdit.Size = New System.Drawing.Size(91, 20)
        Me.NumExteriorTextEdit.StyleController = Me.LayoutControl1
        Me.NumExteriorTextEdit.TabIndex = 14
        '
        'IDUbicacionButtonEdit
        '
        Me.IDUbicacionButtonEdit.Location = New System.Drawing.Point(89, 4)
        Me.IDUbicacionButtonEdit.Name = "IDUbicacionButtonEdit"
        Me.IDUbicacionButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.IDUbicacionButtonEdit.Properties.Mask.EditMask = "[0-9]{6}"
        Me.IDUbicacionButtonEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.IDUbicacionButtonEdit.Properties.Mask.ShowPlaceHolders = False
        Me.IDUbicacionButtonEdit.Size = New System.Drawing.Size(120, 20)
        Me.IDUbicacionButtonEdit.StyleController = Me.LayoutControl1
        Me.IDUbicacionButtonEdit.TabIndex = 4
        '
        'CalleTextEdit
        '
        Me.CalleTextEdit.Location = New System.Drawing.Point(97, 249)
        Me.CalleTextEdit.Name = "CalleTextEdit"
        Me.CalleTextEdit.Size = New System.Drawing.Size(230, 20)
        Me.CalleTextEdit.StyleController = Me.LayoutControl1
        Me.CalleTextEdit.TabIndex = 13
        '
        'RFCButtonEdit
        '
        Me.RFCButtonEdit.EditValue = ""
        Me.RFCButtonEdit.Location = New System.Drawing.Point(135, 34)
        Me.RFCButtonEdit.Name = "RFCButtonEdit"
        Me.RFCButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RFCButtonEdit.Size = New System.Drawing.Size(141, 20)
        Me.RFCButtonEdit.StyleController = Me.LayoutControl1
        Me.RFCButtonEdit.TabIndex = 6
        '
        'NombreTextEdit
        '
        Me.NombreTextEdit.Location = New System.Drawing.Point(405, 34)
        Me.NombreTextEdit.Name = "NombreTextEdit"
        Me.NombreTextEdit.Size = New System.Drawing.Size(271, 20)
        Me.NombreTextEdit.StyleController = Me.LayoutControl1
        Me.NombreTextEdit.TabIndex = 5
        '
        'NumRegIdTribTextEdit
        '
        Me.NumRegIdTribTextEdit.Enabled = False
        Me.NumRegIdTribTextEdit.Location = New System.Drawing.Point(135, 58)
        Me.NumRegIdTribTextEdit.Name = "NumRegIdTribTextEdit"
        Me.NumRegIdTribTextEdit.Size = New System.Drawing.Size(141, 20)
        Me.NumRegIdTribTextEdit.StyleController = Me.LayoutControl1
        Me.NumRegIdTribTextEdit.TabIndex = 11
        '
        'ResidenciaFiscalButtonEdit
        '
        Me.ResidenciaFiscalButtonEdit.Enabled = False
        Me.ResidenciaFiscalButtonEdit.Location = New System.Drawing.Point(405, 58)
        Me.ResidenciaFiscalButtonEdit.Name = "ResidenciaFiscalButtonEdit"
        Me.ResidenciaFiscalButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ResidenciaFiscalButtonEdit.Size = New System.Drawing.Size(141, 20)
        Me.ResidenciaFiscalButtonEdit.StyleController = Me.LayoutControl1
        Me.ResidenciaFiscalButtonEdit.TabIndex = 7
        '
        'TipoEstacionButtonEdit
        '
        Me.TipoEstacionButtonEdit.Location = New System.Drawing.Point(405, 94)
        Me.TipoEstacionButtonEdit.Name = "TipoEstacionButtonEdit"
        Me.TipoEstacionButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TipoEstacionButtonEdit.Size = New System.Drawing.Size(141, 20)
        Me.TipoEstacionButtonEdit.StyleController = Me.LayoutControl1
        Me.TipoEstacionButtonEdit.TabIndex = 9
        '
        'NumEstacionButtonEdit
        '
        Me.NumEstacionButtonEdit.Location = New System.Drawing.Point(135, 118)
        Me.NumEstacionButtonEdit.Name = "NumEstacionButtonEdit"
        Me.NumEstacionButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.NumEstacionButtonEdit.Size = New System.Drawing.Size(141, 20)
        Me.NumEstacionButtonEdit.StyleController = Me.LayoutControl1
        Me.NumEstacionButtonEdit.TabIndex = 8
        '
        'NombreEstacionTextEdit
        '
        Me.NombreEstacionTextEdit.Location = New System.Drawing.Point(405, 118)
        Me.NombreEstacionTextEdit.Name = "NombreEstacionTextEdit"
        Me.NombreEstacionTextEdit.Size = New System.Drawing.Size(271, 20)
        Me.NombreEstacionTextEdit.StyleController = Me.LayoutControl1
        Me.NombreEstacionTextEdit.TabIndex = 12
        '
        'EstadoButtonEdit
        '
        Me.EstadoButtonEdit.Location = New System.Drawing.Point(307, 201)
        Me.EstadoButtonEdit.Name = "EstadoButtonEdit"
        Me.EstadoButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EstadoButtonEdit.Size = New System.Drawing.Size(121, 20)
        Me.EstadoButtonEdit.StyleController = Me.LayoutControl1
        Me.EstadoButtonEdit.TabIndex = 20
        '
        'MunicipioButtonEdit
        '
        Me.MunicipioButtonEdit.Location = New System.Drawing.Point(97, 225)
        Me.MunicipioButtonEdit.Name = "MunicipioButtonEdit"
        Me.MunicipioButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.MunicipioButtonEdit.Size = New System.Drawing.Size(121, 20)
        Me.MunicipioButtonEdit.StyleController = Me.LayoutControl1
        Me.MunicipioButtonEdit.TabIndex = 19
        '
        'LocalidadButtonEdit
        '
        Me.LocalidadButtonEdit.Location = New System.Drawing.Point(307, 225)
        Me.LocalidadButtonEdit.Name = "LocalidadButtonEdit"
        Me.LocalidadButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.LocalidadButtonEdit.Size = New System.Drawing.Size(121, 20)
        Me.LocalidadButtonEdit.StyleController = Me.LayoutControl1
        Me.LocalidadButtonEdit.TabIndex = 17
        '
        'ColoniaButtonEdit
        '
        Me.ColoniaButtonEdit.Location = New System.Drawing.Point(537, 225)
        Me.ColoniaButtonEdit.Name = "ColoniaButtonEdit"
        Me.ColoniaButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ColoniaButtonEdit.Size = New System.Drawing.Size(121, 20)
        Me.ColoniaButtonEdit.StyleController = Me.LayoutControl1
        Me.ColoniaButtonEdit.TabIndex = 16
        '
        'CodigoPostalButtonEdit
        '
        Me.CodigoPostalButtonEdit.Location = New System.Drawing.Point(537, 201)
        Me.CodigoPostalButtonEdit.Name = "CodigoPostalButtonEdit"
        Me.CodigoPostalButtonEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CodigoPostalButtonEdit.Size = New System.Drawing.Size(121, 20)
        Me.CodigoPostalButtonEdit.StyleController = Me.LayoutControl1
        Me.CodigoPostalButtonEdit.TabIndex = 21
        '
        'ExtranjeroCheckEdit
        '
        Me.ExtranjeroCheckEdit.Location = New System.Drawing.Point(213, 4)
        Me.ExtranjeroCheckEdit.Name = "ExtranjeroCheckEdit"
        Me.ExtranjeroCheckEdit.Properties.Caption = "Extranjero"
        Me.ExtranjeroCheckEdit.Size = New System.Drawing.Size(176, 20)
        Me.ExtranjeroCheckEdit.StyleController = Me.LayoutControl1
        Me.ExtranjeroCheckEdit.TabIndex = 25
        '
        'NavegacionTraficoComboBoxEdit
        '
        Me.NavegacionTraficoComboBoxEdit.EditValue = ""
        Me.NavegacionTraficoComboBoxEdit.Location = New System.Drawing.Point(135, 142)
        Me.NavegacionTraficoComboBoxEdit.Name = "NavegacionTraficoComboBoxEdit"
        Me.NavegacionTraficoComboBoxEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.NavegacionTraficoComboBoxEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.NavegacionTraficoComboBoxEdit.Properties.Items.AddRange(New Object() {"Altura", "Cabotaje"})
        Me.NavegacionTraficoComboBoxEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.NavegacionTraficoComboBoxEdit.Size = New System.Drawing.Size(141, 20)
        Me.NavegacionTraficoComboBoxEdit.StyleController = Me.LayoutControl1
        Me.NavegacionTraficoComboBoxEdit.TabIndex = 23
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1, Me.IDUbicacionLayoutControlItem, Me.LayoutControlGroup2, Me.EmptySpaceItem7, Me.LayoutControlGroup4, Me.ExtranjeroLayoutControlItem})
        Me.Root.Name = "Root"
        Me.Root.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.Root.Size = New System.Drawing.Size(837, 342)
        Me.Root.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.CalleLayoutControlItem, Me.ReferenciaLayoutControlItem, Me.PaisLayoutControlItem, Me.MunicipioLayoutControlItem, Me.NumeroInteriorLayoutControlItem, Me.NumeroExteriorLayoutControlItem, Me.EmptySpaceItem1, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.LocalidadLayoutControlItem, Me.EstadoLayoutControlItem, Me.CodigoPostalLayoutControlItem, Me.ColoniaLayoutControlItem, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 168)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(833, 170)
        Me.LayoutControlGroup1.Text = "Dirección"
        '
        'CalleLayoutControlItem
        '
        Me.CalleLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.CalleLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CalleLayoutControlItem.Control = Me.CalleTextEdit
        Me.CalleLayoutControlItem.Location = New System.Drawing.Point(0, 48)
        Me.CalleLayoutControlItem.Name = "CalleLayoutControlItem"
        Me.CalleLayoutControlItem.Size = New System.Drawing.Size(319, 24)
        Me.CalleLayoutControlItem.Text = "Calle"
        Me.CalleLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.CalleLayoutControlItem.TextSize = New System.Drawing.Size(80, 13)
        Me.CalleLayoutControlItem.TextToControlDistance = 5
        '
        'ReferenciaLayoutControlItem
        '
        Me.ReferenciaLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.ReferenciaLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ReferenciaLayoutControlItem.Control = Me.ReferenciaTextEdit
        Me.ReferenciaLayoutControlItem.Location = New System.Drawing.Point(0, 72)
        Me.ReferenciaLayoutControlItem.Name = "ReferenciaLayoutControlItem"
        Me.ReferenciaLayoutControlItem.Size = New System.Drawing.Size(319, 61)
        Me.ReferenciaLayoutControlItem.Text = "Referencia"
        Me.ReferenciaLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.ReferenciaLayoutControlItem.TextSize = New System.Drawing.Size(80, 13)
        Me.ReferenciaLayoutControlItem.TextToControlDistance = 5
        '
        'PaisLayoutControlItem
        '
        Me.PaisLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.PaisLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.PaisLayoutControlItem.Control = Me.PaisButtonEdit
        Me.PaisLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.PaisLayoutControlItem.MaxSize = New System.Drawing.Size(210, 24)
        Me.PaisLayoutControlItem.MinSize = New System.Drawing.Size(210, 24)
        Me.PaisLayoutControlItem.Name = "PaisLayoutControlItem"
        Me.PaisLayoutControlItem.Size = New System.Drawing.Size(210, 24)
        Me.PaisLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.PaisLayoutControlItem.Text = "País"
        Me.PaisLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.PaisLayoutControlItem.TextSize = New System.Drawing.Size(80, 13)
        Me.PaisLayoutControlItem.TextToControlDistance = 5
        '
        'MunicipioLayoutControlItem
        '
        Me.MunicipioLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.MunicipioLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.MunicipioLayoutControlItem.Control = Me.MunicipioButtonEdit
        Me.MunicipioLayoutControlItem.Location = New System.Drawing.Point(0, 24)
        Me.MunicipioLayoutControlItem.MaxSize = New System.Drawing.Size(210, 24)
        Me.MunicipioLayoutControlItem.MinSize = New System.Drawing.Size(210, 24)
        Me.MunicipioLayoutControlItem.Name = "MunicipioLayoutControlItem"
        Me.MunicipioLayoutControlItem.Size = New System.Drawing.Size(210, 24)
        Me.MunicipioLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.MunicipioLayoutControlItem.Text = "Municipio"
        Me.MunicipioLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.MunicipioLayoutControlItem.TextSize = New System.Drawing.Size(80, 13)
        Me.MunicipioLayoutControlItem.TextToControlDistance = 5
        '
        'NumeroInteriorLayoutControlItem
        '
        Me.NumeroInteriorLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.NumeroInteriorLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NumeroInteriorLayoutControlItem.Control = Me.NumInteriorTextEdit
        Me.NumeroInteriorLayoutControlItem.Location = New System.Drawing.Point(319, 48)
        Me.NumeroInteriorLayoutControlItem.MaxSize = New System.Drawing.Size(200, 24)
        Me.NumeroInteriorLayoutControlItem.MinSize = New System.Drawing.Size(200, 24)
        Me.NumeroInteriorLayoutControlItem.Name = "NumeroInteriorLayoutControlItem"
        Me.NumeroInteriorLayoutControlItem.Size = New System.Drawing.Size(200, 24)
        Me.NumeroInteriorLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.NumeroInteriorLayoutControlItem.Text = "Número Interior"
        Me.NumeroInteriorLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.NumeroInteriorLayoutControlItem.TextSize = New System.Drawing.Size(100, 13)
        Me.NumeroInteriorLayoutControlItem.TextToControlDistance = 5
        '
        'NumeroExteriorLayoutControlItem
        '
        Me.NumeroExteriorLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.NumeroExteriorLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NumeroExteriorLayoutControlItem.Control = Me.NumExteriorTextEdit
        Me.NumeroExteriorLayoutControlItem.Location = New System.Drawing.Point(519, 48)
        Me.NumeroExteriorLayoutControlItem.MaxSize = New System.Drawing.Size(200, 24)
        Me.NumeroExteriorLayoutControlItem.MinSize = New System.Drawing.Size(200, 24)
        Me.NumeroExteriorLayoutControlItem.Name = "NumeroExteriorLayoutControlItem"
        Me.NumeroExteriorLayoutControlItem.Size = New System.Drawing.Size(200, 24)
        Me.NumeroExteriorLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.NumeroExteriorLayoutControlItem.Text = "Número Exterior"
        Me.NumeroExteriorLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.NumeroExteriorLayoutControlItem.TextSize = New System.Drawing.Size(100, 13)
        Me.NumeroExteriorLayoutControlItem.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(650, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(167, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(650, 24)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(167, 24)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(719, 48)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(98, 24)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LocalidadLayoutControlItem
        '
        Me.LocalidadLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LocalidadLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LocalidadLayoutControlItem.Control = Me.LocalidadButtonEdit
        Me.LocalidadLayoutControlItem.Location = New System.Drawing.Point(210, 24)
        Me.LocalidadLayoutControlItem.MaxSize = New System.Drawing.Size(210, 24)
        Me.LocalidadLayoutControlItem.MinSize = New System.Drawing.Size(210, 24)
        Me.LocalidadLayoutControlItem.Name = "LocalidadLayoutControlItem"
        Me.LocalidadLayoutControlItem.Size = New System.Drawing.Size(210, 24)
        Me.LocalidadLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LocalidadLayoutControlItem.Text = "Localidad"
        Me.LocalidadLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LocalidadLayoutControlItem.TextSize = New System.Drawing.Size(80, 13)
        Me.LocalidadLayoutControlItem.TextToControlDistance = 5
        '
        'EstadoLayoutControlItem
        '
        Me.EstadoLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EstadoLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EstadoLayoutControlItem.Control = Me.EstadoButtonEdit
        Me.EstadoLayoutControlItem.Location = New System.Drawing.Point(210, 0)
        Me.EstadoLayoutControlItem.MaxSize = New System.Drawing.Size(210, 24)
        Me.EstadoLayoutControlItem.MinSize = New System.Drawing.Size(210, 24)
        Me.EstadoLayoutControlItem.Name = "EstadoLayoutControlItem"
        Me.EstadoLayoutControlItem.Size = New System.Drawing.Size(210, 24)
        Me.EstadoLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EstadoLayoutControlItem.Text = "Estado"
        Me.EstadoLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.EstadoLayoutControlItem.TextSize = New System.Drawing.Size(80, 13)
        Me.EstadoLayoutControlItem.TextToControlDistance = 5
        '
        'CodigoPostalLayoutControlItem
        '
        Me.CodigoPostalLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.CodigoPostalLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CodigoPostalLayoutControlItem.Control = Me.CodigoPostalButtonEdit
        Me.CodigoPostalLayoutControlItem.Location = New System.Drawing.Point(420, 0)
        Me.CodigoPostalLayoutControlItem.MaxSize = New System.Drawing.Size(230, 24)
        Me.CodigoPostalLayoutControlItem.MinSize = New System.Drawing.Size(230, 24)
        Me.CodigoPostalLayoutControlItem.Name = "CodigoPostalLayoutControlItem"
        Me.CodigoPostalLayoutControlItem.Size = New System.Drawing.Size(230, 24)
        Me.CodigoPostalLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.CodigoPostalLayoutControlItem.Text = "Código Postal"
        Me.CodigoPostalLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.CodigoPostalLayoutControlItem.TextSize = New System.Drawing.Size(100, 13)
        Me.CodigoPostalLayoutControlItem.TextToControlDistance = 5
        '
        'ColoniaLayoutControlItem
        '
        Me.ColoniaLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.ColoniaLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColoniaLayoutControlItem.Control = Me.ColoniaButtonEdit
        Me.ColoniaLayoutControlItem.Location = New System.Drawing.Point(420, 24)
        Me.ColoniaLayoutControlItem.MaxSize = New System.Drawing.Size(230, 24)
        Me.ColoniaLayoutControlItem.MinSize = New System.Drawing.Size(230, 24)
        Me.ColoniaLayoutControlItem.Name = "ColoniaLayoutControlItem"
        Me.ColoniaLayoutControlItem.Size = New System.Drawing.Size(230, 24)
        Me.ColoniaLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.ColoniaLayoutControlItem.Text = "Colonia"
        Me.ColoniaLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.ColoniaLayoutControlItem.TextSize = New System.Drawing.Size(100, 13)
        Me.ColoniaLayoutControlItem.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(319, 72)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(498, 61)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'IDUbicacionLayoutControlItem
        '
        Me.IDUbicacionLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.IDUbicacionLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.IDUbicacionLayoutControlItem.Control = Me.IDUbicacionButtonEdit
        Me.IDUbicacionLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.IDUbicacionLayoutControlItem.MaxSize = New System.Drawing.Size(209, 24)
        Me.IDUbicacionLayoutControlItem.MinSize = New System.Drawing.Size(209, 24)
        Me.IDUbicacionLayoutControlItem.Name = "IDUbicacionLayoutControlItem"
        Me.IDUbicacionLayoutControlItem.Size = New System.Drawing.Size(209, 24)
        Me.IDUbicacionLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.IDUbicacionLayoutControlItem.Text = "ID"
        Me.IDUbicacionLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.IDUbicacionLayoutControlItem.TextSize = New System.Drawing.Size(80, 13)
        Me.IDUbicacionLayoutControlItem.TextToControlDistance = 5
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.NumRegIdTribLayoutControlItem, Me.NombreLayoutControlItem, Me.ResidenciaFiscalLayoutControlItem, Me.RFCLayoutControlItem})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(833, 60)
        Me.LayoutControlGroup2.Text = "Remitente/Destinatario"
        Me.LayoutControlGroup2.TextVisible = False
        '
        'NumRegIdTribLayoutControlItem
        '
        Me.NumRegIdTribLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.NumRegIdTribLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NumRegIdTribLayoutControlItem.Control = Me.NumRegIdTribTextEdit
        Me.NumRegIdTribLayoutControlItem.Location = New System.Drawing.Point(0, 24)
        Me.NumRegIdTribLayoutControlItem.MaxSize = New System.Drawing.Size(270, 24)
        Me.NumRegIdTribLayoutControlItem.MinSize = New System.Drawing.Size(270, 24)
        Me.NumRegIdTribLayoutControlItem.Name = "NumRegIdTribLayoutControlItem"
        Me.NumRegIdTribLayoutControlItem.Size = New System.Drawing.Size(270, 24)
        Me.NumRegIdTribLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.NumRegIdTribLayoutControlItem.Text = "Num. Reg. Trib."
        Me.NumRegIdTribLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.NumRegIdTribLayoutControlItem.TextSize = New System.Drawing.Size(120, 13)
        Me.NumRegIdTribLayoutControlItem.TextToControlDistance = 5
        '
        'NombreLayoutControlItem
        '
        Me.NombreLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.NombreLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NombreLayoutControlItem.Control = Me.NombreTextEdit
        Me.NombreLayoutControlItem.Location = New System.Drawing.Point(270, 0)
        Me.NombreLayoutControlItem.MaxSize = New System.Drawing.Size(400, 24)
        Me.NombreLayoutControlItem.MinSize = New System.Drawing.Size(400, 24)
        Me.NombreLayoutControlItem.Name = "NombreLayoutControlItem"
        Me.NombreLayoutControlItem.Size = New System.Drawing.Size(551, 24)
        Me.NombreLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.NombreLayoutControlItem.Text = "Nombre"
        Me.NombreLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.NombreLayoutControlItem.TextSize = New System.Drawing.Size(120, 13)
        Me.NombreLayoutControlItem.TextToControlDistance = 5
        '
        'ResidenciaFiscalLayoutControlItem
        '
        Me.ResidenciaFiscalLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.ResidenciaFiscalLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ResidenciaFiscalLayoutControlItem.Control = Me.ResidenciaFiscalButtonEdit
        Me.ResidenciaFiscalLayoutControlItem.Location = New System.Drawing.Point(270, 24)
        Me.ResidenciaFiscalLayoutControlItem.MaxSize = New System.Drawing.Size(270, 24)
        Me.ResidenciaFiscalLayoutControlItem.MinSize = New System.Drawing.Size(270, 24)
        Me.ResidenciaFiscalLayoutControlItem.Name = "ResidenciaFiscalLayoutControlItem"
        Me.ResidenciaFiscalLayoutControlItem.Size = New System.Drawing.Size(551, 24)
        Me.ResidenciaFiscalLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.ResidenciaFiscalLayoutControlItem.Text = "Residencia Fiscal"
        Me.ResidenciaFiscalLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.ResidenciaFiscalLayoutControlItem.TextSize = New System.Drawing.Size(120, 13)
        Me.ResidenciaFiscalLayoutControlItem.TextToControlDistance = 5
        '
        'RFCLayoutControlItem
        '
        Me.RFCLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.RFCLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.RFCLayoutControlItem.Control = Me.RFCButtonEdit
        Me.RFCLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.RFCLayoutControlItem.MaxSize = New System.Drawing.Size(270, 24)
        Me.RFCLayoutControlItem.MinSize = New System.Drawing.Size(270, 24)
        Me.RFCLayoutControlItem.Name = "RFCLayoutControlItem"
        Me.RFCLayoutControlItem.Size = New System.Drawing.Size(270, 24)
        Me.RFCLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.RFCLayoutControlItem.Text = "RFC"
        Me.RFCLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.RFCLayoutControlItem.TextSize = New System.Drawing.Size(120, 13)
        Me.RFCLayoutControlItem.TextToControlDistance = 5
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(389, 0)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(444, 24)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TipoEstacionLayoutControlItem, Me.DistanciaRecorridaLayoutControlItem, Me.EmptySpaceItem4, Me.FechaHoraLayoutControlItem, Me.NumEstacionLayoutControlItem, Me.NombreEstacionLayoutControlItem, Me.NavegacionTraficoLayoutControlItem})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 84)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(833, 84)
        Me.LayoutControlGroup4.Text = "Otros"
        Me.LayoutControlGroup4.TextVisible = False
        '
        'TipoEstacionLayoutControlItem
        '
        Me.TipoEstacionLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.TipoEstacionLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TipoEstacionLayoutControlItem.Control = Me.TipoEstacionButtonEdit
        Me.TipoEstacionLayoutControlItem.Location = New System.Drawing.Point(270, 0)
        Me.TipoEstacionLayoutControlItem.MaxSize = New System.Drawing.Size(270, 24)
        Me.TipoEstacionLayoutControlItem.MinSize = New System.Drawing.Size(270, 24)
        Me.TipoEstacionLayoutControlItem.Name = "TipoEstacionLayoutControlItem"
        Me.TipoEstacionLayoutControlItem.Size = New System.Drawing.Size(270, 24)
        Me.TipoEstacionLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.TipoEstacionLayoutControlItem.Text = "Tipo Estación"
        Me.TipoEstacionLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.TipoEstacionLayoutControlItem.TextSize = New System.Drawing.Size(120, 13)
        Me.TipoEstacionLayoutControlItem.TextToControlDistance = 5
        '
        'DistanciaRecorridaLayoutControlItem
        '
        Me.DistanciaRecorridaLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.DistanciaRecorridaLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DistanciaRecorridaLayoutControlItem.Control = Me.DistanciaRecorridaSpinEdit
        Me.DistanciaRecorridaLayoutControlItem.Location = New System.Drawing.Point(540, 0)
        Me.DistanciaRecorridaLayoutControlItem.MaxSize = New System.Drawing.Size(270, 24)
        Me.DistanciaRecorridaLayoutControlItem.MinSize = New System.Drawing.Size(270, 24)
        Me.DistanciaRecorridaLayoutControlItem.Name = "DistanciaRecorridaLayoutControlItem"
        Me.DistanciaRecorridaLayoutControlItem.Size = New System.Drawing.Size(270, 24)
        Me.DistanciaRecorridaLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.DistanciaRecorridaLayoutControlItem.Text = "Distancia Recorrida"
        Me.DistanciaRecorridaLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.DistanciaRecorridaLayoutControlItem.TextSize = New System.Drawing.Size(120, 13)
        Me.DistanciaRecorridaLayoutControlItem.TextToControlDistance = 5
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(810, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(11, 24)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'FechaHoraLayoutControlItem
        '
        Me.FechaHoraLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.FechaHoraLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FechaHoraLayoutControlItem.Control = Me.FechaHoraDateEdit
        Me.FechaHoraLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.FechaHoraLayoutControlItem.MaxSize = New System.Drawing.Size(270, 24)
        Me.FechaHoraLayoutControlItem.MinSize = New System.Drawing.Size(270, 24)
        Me.FechaHoraLayoutControlItem.Name = "FechaHoraLayoutControlItem"
        Me.FechaHoraLayoutControlItem.Size = New System.Drawing.Size(270, 24)
        Me.FechaHoraLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.FechaHoraLayoutControlItem.Text = "Fecha Hora"
        Me.FechaHoraLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.FechaHoraLayoutControlItem.TextSize = New System.Drawing.Size(120, 13)
        Me.FechaHoraLayoutControlItem.TextToControlDistance = 5
        '
        'NumEstacionLayoutControlItem
        '
        Me.NumEstacionLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.NumEstacionLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NumEstacionLayoutControlItem.Control = Me.NumEstacionButtonEdit
        Me.NumEstacionLayoutControlItem.Location = New System.Drawing.Point(0, 24)
        Me.NumEstacionLayoutControlItem.MaxSize = New System.Drawing.Size(270, 24)
        Me.NumEstacionLayoutControlItem.MinSize = New System.Drawing.Size(270, 24)
        Me.NumEstacionLayoutControlItem.Name = "NumEstacionLayoutControlItem"
        Me.NumEstacionLayoutControlItem.Size = New System.Drawing.Size(270, 24)
        Me.NumEstacionLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.NumEstacionLayoutControlItem.Text = "Núm. Estación"
        Me.NumEstacionLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.NumEstacionLayoutControlItem.TextSize = New System.Drawing.Size(120, 13)
        Me.NumEstacionLayoutControlItem.TextToControlDistance = 5
        '
        'NombreEstacionLayoutControlItem
        '
        Me.NombreEstacionLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.NombreEstacionLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NombreEstacionLayoutControlItem.Control = Me.NombreEstacionTextEdit
        Me.NombreEstacionLayoutControlItem.Location = New System.Drawing.Point(270, 24)
        Me.NombreEstacionLayoutControlItem.MaxSize = New System.Drawing.Size(400, 24)
        Me.NombreEstacionLayoutControlItem.MinSize = New System.Drawing.Size(400, 24)
        Me.NombreEstacionLayoutControlItem.Name = "NombreEstacionLayoutControlItem"
        Me.NombreEstacionLayoutControlItem.Size = New System.Drawing.Size(551, 24)
        Me.NombreEstacionLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.NombreEstacionLayoutControlItem.Text = "Nombre Estación"
        Me.NombreEstacionLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.NombreEstacionLayoutControlItem.TextSize = New System.Drawing.Size(120, 13)
        Me.NombreEstacionLayoutControlItem.TextToControlDistance = 5
        '
        'NavegacionTraficoLayoutControlItem
        '
        Me.NavegacionTraficoLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.NavegacionTraficoLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NavegacionTraficoLayoutControlItem.Control = Me.NavegacionTraficoComboBoxEdit
        Me.NavegacionTraficoLayoutControlItem.Location = New System.Drawing.Point(0, 48)
        Me.NavegacionTraficoLayoutControlItem.MaxSize = New System.Drawing.Size(270, 24)
        Me.NavegacionTraficoLayoutControlItem.MinSize = New System.Drawing.Size(270, 24)
        Me.NavegacionTraficoLayoutControlItem.Name = "NavegacionTraficoLayoutControlItem"
        Me.NavegacionTraficoLayoutControlItem.Size = New System.Drawing.Size(821, 24)
        Me.NavegacionTraficoLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.NavegacionTraficoLayoutControlItem.Text = "Navegación Tráfico"
        Me.NavegacionTraficoLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.NavegacionTraficoLayoutControlItem.TextSize = New System.Drawing.Size(120, 13)
        Me.NavegacionTraficoLayoutControlItem.TextToControlDistance = 5
        '
        'ExtranjeroLayoutControlItem
        '
        Me.ExtranjeroLayoutControlItem.Control = Me.ExtranjeroCheckEdit
        Me.ExtranjeroLayoutControlItem.Location = New System.Drawing.Point(209, 0)
        Me.ExtranjeroLayoutControlItem.Name = "ExtranjeroLayoutControlItem"
        Me.ExtranjeroLayoutControlItem.Size = New System.Drawing.Size(180, 24)
        Me.ExtranjeroLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ExtranjeroLayoutControlItem.TextVisible = False
        '
        'CTRL_Ubicacion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "CTRL_Ubicacion"
        Me.Size = New System.Drawing.Size(837, 342)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.PaisButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DistanciaRecorridaSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FechaHoraDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FechaHoraDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferenciaTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumInteriorTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumExteriorTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IDUbicacionButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalleTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RFCButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NombreTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumRegIdTribTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResidenciaFiscalButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TipoEstacionButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumEstacionButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NombreEstacionTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EstadoButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MunicipioButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LocalidadButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColoniaButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodigoPostalButtonEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExtranjeroCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavegacionTraficoComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalleLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferenciaLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaisLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MunicipioLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumeroInteriorLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumeroExteriorLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LocalidadLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EstadoLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodigoPostalLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColoniaLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IDUbicacionLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumRegIdTribLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NombreLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResidenciaFiscalLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RFCLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TipoEstacionLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DistanciaRecorridaLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FechaHoraLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumEstacionLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NombreEstacionLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavegacionTraficoLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExtranjeroLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents IDUbicacionButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents PaisButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents DistanciaRecorridaSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents FechaHoraDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ReferenciaTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NumInteriorTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NumExteriorTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CalleTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RFCButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents NombreTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NumRegIdTribTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ResidenciaFiscalButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents TipoEstacionButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents NumEstacionButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents NombreEstacionTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IDUbicacionLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RFCLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NombreLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NumRegIdTribLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ResidenciaFiscalLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NumEstacionLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NombreEstacionLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NavegacionTraficoLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FechaHoraLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TipoEstacionLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DistanciaRecorridaLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents CodigoPostalLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PaisLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EstadoLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MunicipioLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ReferenciaLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LocalidadLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ColoniaLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NumeroInteriorLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NumeroExteriorLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CalleLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EstadoButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents MunicipioButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LocalidadButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents ColoniaButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents CodigoPostalButtonEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ExtranjeroCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ExtranjeroLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NavegacionTraficoComboBoxEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
