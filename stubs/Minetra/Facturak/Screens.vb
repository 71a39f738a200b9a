' Stand-in for the e-invoicing satellite's screens (LORVAVEX.MINETRA.Satelites.Facturak.
' eFacturasWinForms): certificates (xFEC230011), add a certificate (xFEC230110), the SAT list
' (xFEC230210), series (xFEC240012), add a series (xFEC240112), folio control (xFEC260010) and folio
' download/return (xFEC270010). Plain Windows Forms over the satellite's tables.
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer

Namespace LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms
    ''' <summary>A window with a row of buttons above a read-only grid.</summary>
    Public Class FacturakListForm
        Inherits Form
        Protected ReadOnly Grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
            .AllowUserToDeleteRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False,
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells}
        Protected ReadOnly Bar As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True, .Padding = New Padding(4)}

        Public Sub New()
            Size = New Size(800, 480)
            StartPosition = FormStartPosition.CenterParent
            Controls.Add(Grid)
            Controls.Add(Bar)
            AddHandler Grid.DataBindingComplete, Sub() Grid.AutoResizeColumns()
        End Sub

        ''' <summary>Adds a button to the bar; its errors are shown in a message box.</summary>
        Protected Function AddButton(caption As String, action As Action) As Button
            Dim b As New Button With {.Text = caption, .AutoSize = True}
            AddHandler b.Click, Sub()
                                    Try
                                        action()
                                    Catch ex As Exception
                                        MessageBox.Show(Me, ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    End Try
                                End Sub
            Bar.Controls.Add(b)
            Return b
        End Function

        ''' <summary>The value of a column of the selected row, or Nothing with no row selected.</summary>
        Protected Function SelectedValue(column As String) As Object
            Dim row = TryCast(Grid.CurrentRow?.DataBoundItem, DataRowView)
            Return If(row Is Nothing, Nothing, row(column))
        End Function

        Protected Function Confirm(question As String) As Boolean
            Return MessageBox.Show(Me, question, Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
        End Function
    End Class

    ''' <summary>A dialog of captioned fields with Aceptar/Cancelar; Aceptar runs the given check-and-save.</summary>
    Public Class FacturakEditForm
        Inherits Form
        Protected ReadOnly Fields As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 3, .AutoSize = True, .Padding = New Padding(8)}
        Protected ReadOnly AcceptButtonControl As New Button With {.Text = "Aceptar", .AutoSize = True}

        Public Sub New()
            FormBorderStyle = FormBorderStyle.FixedDialog
            MaximizeBox = False : MinimizeBox = False
            StartPosition = FormStartPosition.CenterParent
            AutoSize = True : AutoSizeMode = AutoSizeMode.GrowAndShrink
            Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .AutoSize = True, .FlowDirection = FlowDirection.RightToLeft}
            Dim cancel As New Button With {.Text = "Cancelar", .AutoSize = True, .DialogResult = DialogResult.Cancel}
            buttons.Controls.Add(cancel)
            buttons.Controls.Add(AcceptButtonControl)
            CancelButton = cancel
            AcceptButton = AcceptButtonControl
            Controls.Add(Fields)
            Controls.Add(buttons)
            AddHandler AcceptButtonControl.Click, Sub()
                                                      Try
                                                          If Accept() Then DialogResult = DialogResult.OK
                                                      Catch ex As Exception
                                                          MessageBox.Show(Me, ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                                      End Try
                                                  End Sub
        End Sub

        ''' <summary>Checks and stores what was captured; True closes the dialog with OK.</summary>
        Protected Overridable Function Accept() As Boolean
            Return True
        End Function

        Protected Function AddField(Of T As Control)(caption As String, editor As T, Optional extra As Control = Nothing) As T
            Dim row = Fields.RowCount
            Fields.RowCount += 1
            Fields.Controls.Add(New Label With {.Text = caption, .AutoSize = True, .Anchor = AnchorStyles.Left}, 0, row)
            editor.Width = 260
            Fields.Controls.Add(editor, 1, row)
            If extra IsNot Nothing Then Fields.Controls.Add(extra, 2, row)
            Return editor
        End Function

        Protected Shared Function Number(min As Integer, max As Integer, value As Integer) As NumericUpDown
            Return New TypedNumber With {.Minimum = min, .Maximum = max, .Value = value}
        End Function

        ''' <summary>A NumericUpDown whose value takes the text typed into it under Mono too: Mono
        ''' keeps its own-change mark when it writes the text the box already shows (0 in a new box),
        ''' and then takes the next typed change for its own.</summary>
        Private Class TypedNumber
            Inherits NumericUpDown

            Protected Overrides Sub UpdateEditText()
                MyBase.UpdateEditText()
                ChangingText = False
            End Sub
        End Class
    End Class

    ''' <summary>Certificates (CSD): list, add, activate/deactivate, delete, the SAT list.</summary>
    Public Class xFEC230011
        Inherits FacturakListForm

        Public Sub New()
            Text = "Certificados de sello digital"
            Name = "xFEC230011"
            Dim bal As New CLS_CertificadoBAL
            AddButton("Agregar", Sub()
                                     Using f As New xFEC230110
                                         f.ShowDialog(Me)
                                     End Using
                                     Reload()
                                 End Sub)
            AddButton("Activar/Desactivar", Sub()
                                                Dim id = SelectedValue("NUM_DOC")
                                                If id Is Nothing OrElse Not Confirm("¿Desea cambiar el estado del certificado seleccionado?") Then Return
                                                Dim info = bal.GetCertificado(CInt(id))
                                                info.Active = Not info.Active
                                                bal.Save(info)
                                                Reload()
                                            End Sub)
            AddButton("Eliminar", Sub()
                                      Dim id = SelectedValue("NUM_DOC")
                                      If id Is Nothing OrElse Not Confirm("¿Desea eliminar el certificado seleccionado?") Then Return
                                      bal.Delete(bal.GetCertificado(CInt(id)))
                                      Reload()
                                  End Sub)
            AddButton("Descargar lista del SAT", Sub()
                                                     If Not Confirm("¿Descargar la lista de certificados publicada por el SAT?") Then Return
                                                     If bal.DownloadCertificatesFromSAT() Then MessageBox.Show(Me, "Lista de certificados del SAT descargada.", Text)
                                                 End Sub)
            AddButton("Lista del SAT", Sub()
                                           Using f As New xFEC230210
                                               f.ShowDialog(Me)
                                           End Using
                                       End Sub)
            AddHandler Load, Sub() Reload()
        End Sub

        Private Sub Reload()
            Try
                Grid.DataSource = New CLS_CertificadoBAL().GetCertificadosTable()
            Catch ex As Exception
                MessageBox.Show(Me, ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Sub
    End Class

    ''' <summary>Adds a certificate from its .cer and .key files and the key's password.</summary>
    Public Class xFEC230110
        Inherits FacturakEditForm
        Private ReadOnly CerTextBox As TextBox
        Private ReadOnly KeyTextBox As TextBox
        Private ReadOnly PasswordTextBox As TextBox

        Public Sub New()
            Text = "Agregar certificado"
            Name = "xFEC230110"
            CerTextBox = AddField("Certificado (.cer)", New TextBox, BrowseButton("Certificado (*.cer)|*.cer|Todos (*.*)|*.*", Function() CerTextBox))
            KeyTextBox = AddField("Llave privada (.key)", New TextBox, BrowseButton("Llave privada (*.key)|*.key|Todos (*.*)|*.*", Function() KeyTextBox))
            PasswordTextBox = AddField("Contraseña de la llave", New TextBox With {.UseSystemPasswordChar = True})
        End Sub

        Private Function BrowseButton(filter As String, target As Func(Of TextBox)) As Button
            Dim b As New Button With {.Text = "...", .Width = 30}
            AddHandler b.Click, Sub()
                                    Using d As New OpenFileDialog With {.Filter = filter}
                                        If d.ShowDialog(Me) = DialogResult.OK Then target().Text = d.FileName
                                    End Using
                                End Sub
            Return b
        End Function

        Protected Overrides Function Accept() As Boolean
            Dim bal As New CLS_CertificadoBAL
            Dim info = bal.ReadCertificateFiles(CerTextBox.Text.Trim(), KeyTextBox.Text.Trim(), PasswordTextBox.Text)
            bal.Save(info)
            MessageBox.Show(Me, String.Format("Certificado {0} agregado, vigente del {1:d} al {2:d}.", info.SerialNumber, info.ValidFrom, info.ValidTo), Text)
            Return True
        End Function
    End Class

    ''' <summary>The SAT's list of certificates, filtered by serial number or RFC.</summary>
    Public Class xFEC230210
        Inherits FacturakListForm
        Private ReadOnly FilterTextBox As New TextBox With {.Width = 200}

        Public Sub New()
            Text = "Certificados publicados por el SAT"
            Name = "xFEC230210"
            Bar.Controls.Add(New Label With {.Text = "Serie o RFC:", .AutoSize = True, .Margin = New Padding(3, 8, 3, 3)})
            Bar.Controls.Add(FilterTextBox)
            AcceptButton = AddButton("Buscar", Sub() Grid.DataSource = New CLS_CertificadoBAL().GetSatCertificadosTable(FilterTextBox.Text))
            AddHandler Load, Sub() Grid.DataSource = New CLS_CertificadoBAL().GetSatCertificadosTable("")
        End Sub
    End Class

    ''' <summary>Invoice series: list with the voucher type's description, add.</summary>
    Public Class xFEC240012
        Inherits FacturakListForm

        Public Sub New()
            Text = "Series"
            Name = "xFEC240012"
            AddButton("Agregar", Sub()
                                     Using f As New xFEC240112
                                         f.ShowDialog(Me)
                                     End Using
                                     Reload()
                                 End Sub)
            AddHandler Load, Sub() Reload()
        End Sub

        Private Sub Reload()
            Try
                Dim series = New CLS_SerieBAL().GetSeriesTable()
                Dim tipos = New CLS_TipoComprobanteBAL().GetTiposComprobanteTable()
                series.Columns.Add("Tipo", GetType(String))
                For Each r As DataRow In series.Rows
                    Dim t = tipos.Select("NUM_DOC = " & CInt(r("OperationType")).ToString())
                    r("Tipo") = If(t.Length > 0, t(0)("TypeDescription"), r("OperationType"))
                Next
                Grid.DataSource = series
            Catch ex As Exception
                MessageBox.Show(Me, ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Sub
    End Class

    ''' <summary>Adds a series: name, voucher type, folio range, approval. Its operations go to the book eFact_Operacion.</summary>
    Public Class xFEC240112
        Inherits FacturakEditForm
        Private ReadOnly SerieTextBox As TextBox
        Private ReadOnly TipoComboBox As ComboBox
        Private ReadOnly FirstFolio As NumericUpDown
        Private ReadOnly LastFolio As NumericUpDown
        Private ReadOnly ApprovalYear As NumericUpDown
        Private ReadOnly ApprovalNumber As TextBox

        Public Sub New()
            Text = "Alta de Serie"
            Name = "xFEC240112"
            SerieTextBox = AddField("Serie", New TextBox With {.MaxLength = 25, .CharacterCasing = CharacterCasing.Upper})
            TipoComboBox = AddField("Tipo de comprobante", New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList})
            FirstFolio = AddField("Folio inicial", Number(1, Integer.MaxValue, 1))
            LastFolio = AddField("Folio final", Number(1, Integer.MaxValue, 999999))
            ApprovalYear = AddField("Año de aprobación", Number(0, 9999, Date.Today.Year))
            ApprovalNumber = AddField("No. de aprobación", New TextBox With {.MaxLength = 25})
            AddHandler Load, Sub()
                                 TipoComboBox.DataSource = New CLS_TipoComprobanteBAL().GetTiposComprobanteParaEmision()
                                 TipoComboBox.DisplayMember = "Descripcion"
                                 TipoComboBox.ValueMember = "Id"
                             End Sub
        End Sub

        Protected Overrides Function Accept() As Boolean
            If TipoComboBox.SelectedValue Is Nothing Then Throw New ArgumentException("Elija el tipo de comprobante.")
            Dim bookId = New CoreFoundation.eBook.BusinessLayer.CLS_Book().GetId("eFact_Operacion")
            If bookId <= 0 Then Throw New InvalidOperationException("No existe el book de operaciones (eFact_Operacion): ejecute la verificación de tablas.")
            Call New CLS_SerieBAL().Save(New CLS_SerieInfo With {
                .Serie = SerieTextBox.Text, .OperationType = CInt(TipoComboBox.SelectedValue), .FirstFolio = CInt(FirstFolio.Value),
                .NextFolio = CInt(FirstFolio.Value), .LastFolio = CInt(LastFolio.Value), .ApprovalYear = CInt(ApprovalYear.Value),
                .ApprovalNumber = ApprovalNumber.Text.Trim(), .BookId = bookId, .Active = True})
            Return True
        End Function
    End Class

    ''' <summary>Folio balance (bought, consumed, available) and the purchases; download and return.</summary>
    Public Class xFEC260010
        Inherits FacturakListForm
        Private ReadOnly Balance As New Label With {.AutoSize = True, .Margin = New Padding(12, 8, 3, 3)}

        Public Sub New()
            Text = "Control de folios"
            Name = "xFEC260010"
            AddButton("Descargar folios", Sub() Transfer(True))
            AddButton("Devolver folios", Sub() Transfer(False))
            Bar.Controls.Add(Balance)
            AddHandler Load, Sub() Reload()
        End Sub

        Private Sub Transfer(download As Boolean)
            Using f As New xFEC270010 With {.IsDownload = download}
                f.ShowDialog(Me)
            End Using
            Reload()
        End Sub

        Private Sub Reload()
            Try
                Dim info = New CLS_FoliosControlBAL().GetEntityObject()
                Balance.Text = String.Format("Comprados: {0:#,##0}   Consumidos: {1:#,##0}   Disponibles: {2:#,##0}",
                                             info.FoliosComprados, info.FolioConsumidos, info.FoliosComprados - info.FolioConsumidos)
                Grid.DataSource = info.Folios
            Catch ex As Exception
                MessageBox.Show(Me, ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Sub
    End Class

    ''' <summary>Downloads folios from the vendor (IsDownload) or returns some to it, for this licence.</summary>
    Public Class xFEC270010
        Inherits FacturakEditForm
        Private ReadOnly Quantity As NumericUpDown
        Private m_IsDownload As Boolean = True

        Public Property IsDownload As Boolean
            Get
                Return m_IsDownload
            End Get
            Set(value As Boolean)
                m_IsDownload = value
                Text = If(value, "Descarga de folios", "Devolución de folios")
                Quantity.Enabled = Not value
            End Set
        End Property

        Public Sub New()
            Name = "xFEC270010"
            AddField("Licencia", New TextBox With {.Text = LORVAVEX.PROCNASA.GLOBAL.CONFIG.LicenseSerial, .ReadOnly = True})
            Quantity = AddField("Folios a devolver", Number(0, Integer.MaxValue, 0))
            IsDownload = True
        End Sub

        Protected Overrides Function Accept() As Boolean
            Dim bal As New CLS_FoliosControlBAL
            Dim licence = LORVAVEX.PROCNASA.GLOBAL.CONFIG.LicenseSerial
            Dim answer = If(IsDownload, bal.DescargarFolios(licence), bal.DevolverFolios(licence, CInt(Quantity.Value)))
            MessageBox.Show(Me, If(answer = "", "Solicitud atendida.", answer), Text)
            Return True
        End Function
    End Class
End Namespace
