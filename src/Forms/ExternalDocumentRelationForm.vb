Imports LORVAVEX.MINETRA.Satelites.Facturak

Namespace Forms
Public Class ExternalDocumentRelationForm
    Public DocumentoRelacionInfo As CLS_DocumentoRelacionInfo

    ''' <summary>
    ''' Builds a new object from the current field text on every call, so values from an earlier
    ''' accept are never mixed in; blank or whitespace-only amounts become 0.
    ''' </summary>
    Private Sub SetData()
        DocumentoRelacionInfo = New CLS_DocumentoRelacionInfo
        DocumentoRelacionInfo.IVA = If(String.IsNullOrWhiteSpace(IVATextEdit.Text), 0, Convert.ToDouble(IVATextEdit.Text))
        DocumentoRelacionInfo.Moneda = MonedaTextEdit.Text
        DocumentoRelacionInfo.ReceptorName = ReceptorNameTextEdit.Text
        DocumentoRelacionInfo.ReceptorRFC = ReceptorRFCTextEdit.Text
        DocumentoRelacionInfo.SubTotal = If(String.IsNullOrWhiteSpace(SubTotalTextEdit.Text), 0, Convert.ToDouble(SubTotalTextEdit.Text))
        DocumentoRelacionInfo.Total = If(String.IsNullOrWhiteSpace(TotalTextEdit.Text), 0, Convert.ToDouble(TotalTextEdit.Text))
        DocumentoRelacionInfo.Monto = If(String.IsNullOrWhiteSpace(MontoTextEdit.Text), 0, Convert.ToDouble(MontoTextEdit.Text))
        DocumentoRelacionInfo.UUID = UUIDTextEdit.Text
        ' Both dates are the moment of acceptance, not user input.
        DocumentoRelacionInfo.InvoiceDate = DateTime.Now
        DocumentoRelacionInfo.FechaTimbrado = DateTime.Now
    End Sub

    ''' <summary>
    ''' When validation fails, FormIsValid has already shown its message, and the form stays open
    ''' with DialogResult unchanged.
    ''' </summary>
    Private Sub AceptarSimpleButton_Click(sender As Object, e As EventArgs) Handles AceptarSimpleButton.Click
        If FormIsValid() Then
            SetData()
            ' DocumentoRelacionInfo is set only on this path, so callers should read it only after
            ' OK.
            DialogResult = DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, which shows one message and
    ''' returns False; the UUID is required in every case.
    ''' </summary>
    Private Function FormIsValid() As Boolean
        Try
            If String.IsNullOrWhiteSpace(UUIDTextEdit.Text) Then
                MessageBox.Show("Debe capturar el UUID de la factura")
                Return False
            End If
            ' Whitespace-only text counts as blank here, so it passes this check and later becomes
            ' 0.
            If Not EsNumeroOVacio(IVATextEdit.Text) OrElse Not EsNumeroOVacio(SubTotalTextEdit.Text) OrElse Not EsNumeroOVacio(TotalTextEdit.Text) OrElse Not EsNumeroOVacio(MontoTextEdit.Text) Then
                MessageBox.Show("Los importes deben ser valores numéricos")
                Return False
            End If
            ' Amount checks run only when Monto or Total is filled in, so a UUID alone passes and
            ' blank amounts become 0 in SetData.
            If Not String.IsNullOrWhiteSpace(MontoTextEdit.Text) OrElse Not String.IsNullOrWhiteSpace(TotalTextEdit.Text) Then
                ' Once either field is filled, Monto must be present and positive: Total 100 with
                ' a blank Monto fails here, and so does Monto 0.
                If String.IsNullOrWhiteSpace(MontoTextEdit.Text) OrElse Convert.ToDouble(MontoTextEdit.Text) <= 0 Then
                    MessageBox.Show("El monto debe ser mayor a 0")
                    Return False
                End If
                ' Only Monto greater than Total fails: Monto 100 with Total 100 passes, 150 with
                ' 100 fails.
                If String.IsNullOrWhiteSpace(TotalTextEdit.Text) OrElse Convert.ToDouble(MontoTextEdit.Text) > Convert.ToDouble(TotalTextEdit.Text) Then
                    MessageBox.Show("El monto debe ser menor al total de la factura")
                    Return False
                End If
                ' The currency is required only when an amount is given; a UUID-only entry may
                ' leave it blank.
                If String.IsNullOrWhiteSpace(MonedaTextEdit.Text) Then
                    MessageBox.Show("Debe capturar el tipo de moneda")
                    Return False
                End If
            End If
            Return True
        Catch ex As Exception
            ' The original exception is replaced by one whose message carries this method's name
            ' as a prefix.
            Throw New Exception(String.Format("FormIsValid: {0}", ex.Message))
        End Try
    End Function

    ''' <summary>
    ''' Returns True for blank text or any text Double.TryParse accepts; the parsed value is
    ''' discarded.
    ''' </summary>
    Private Function EsNumeroOVacio(texto As String) As Boolean
        Dim valor As Double
        Return String.IsNullOrWhiteSpace(texto) OrElse Double.TryParse(texto, valor)
    End Function

    Private Sub ExternalDocumentRelationForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormNameBarStaticItem.Caption = "xCPC520010"
    End Sub
End Class
End Namespace
