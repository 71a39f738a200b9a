' Lets the user add, edit and delete the child records of a document, each kind held in its own
' DevExpress grid: goods, trailers, containers, rights of way, rail cars, operators and owners.
' Each grid is bound to a plain List(Of T). Adding appends the object a modal dialog returns.
' Editing hands the dialog a clone of the focused row and, on OK, copies the clone's public
' properties back by reflection. Deleting removes the selected rows after a Yes/No prompt. Every
' button handler first checks the form's bEnableEvents flag, clears it while working and restores
' it in Finally; double-clicking a row goes through the matching edit button.
Imports System.Reflection

Namespace Forms
Partial Public Class CartaPorteForm
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

#Region "Mercancias"

    ''' <summary>
    ''' Deletes the selected goods rows after confirmation, then rebuilds the count and weight
    ''' totals from the bound list, so the three spin edits always describe what the list holds.
    ''' </summary>
    Private Sub MercBorrarSimpleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MercBorrarSimpleButton.Click
        If bEnableEvents Then
            bEnableEvents = False

            Try
                ' GetSelectedRows is this form's helper; with nothing selected the prompt is
                ' skipped and only the totals are recomputed.
                If GetSelectedRows(MercanciasGridView).Count > 0 Then

                    If MessageBox.Show("¿Borrar el registro seleccionado?",
                                       "Información",
                                       MessageBoxButtons.YesNo,
                                       MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then

                        ' DeleteSelectedRows removes every selected row from the bound list, so
                        ' several rows go at once even though the prompt speaks of one record.
                        MercanciasGridView.DeleteSelectedRows()

                    End If

                End If

                ' If the grid's DataSource is not a list of goods, TryCast yields Nothing and the
                ' Count read below throws; the Catch then reports it and the totals keep their old
                ' values.
                Dim oDTSource As List(Of CartaPorteCore.EntityObjects.CLS_CartaPorteMercancia_Info) = TryCast(MercanciasGridView.DataSource, List(Of CartaPorteCore.EntityObjects.CLS_CartaPorteMercancia_Info))
                ' The count is read after DeleteSelectedRows, so it reflects the removal. It runs
                ' on every click, including No or an empty selection, which keeps the count and the
                ' weight totals in step with the list. Only the goods grid keeps such totals.
                MercNumTotalMercanciaSpinEdit.Value = oDTSource.Count
                ' Gross and net weights come from different properties, PesoEnKg and DetPesoNeto.
                ' For example, two remaining goods with PesoEnKg 12.5 and 7.5 and DetPesoNeto 12
                ' and 7 give a gross total of 20 and a net total of 19. An empty list gives 0 for
                ' the count and for both sums.
                MercPesoBrutoTotalSpinEdit.Value = oDTSource.Sum(Function(m) m.PesoEnKg)
                MercPesoNetoTotalSpinEdit.Value = oDTSource.Sum(Function(m) m.DetPesoNeto)

            Catch ex As Exception
                MessageBox.Show(String.Format("MercBorrarSimpleButton_Click: {0}", ex.Message),
                                "Información",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
            Finally
                ' Restoring the flag in Finally re-enables the other handlers even after an
                ' exception; without it every guarded button on the form would stop responding.
                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Raises the edit button's Click, so a double-click follows the same path as pressing the
    ''' button, but only when Classes.CLS_Funciones.IsRow accepts the grid's current state.
    ''' </summary>
    Private Sub MercanciasGridView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MercanciasGridView.DoubleClick
        If Classes.CLS_Funciones.IsRow(MercanciasGridView) Then
            MercEditarSimpleButton.PerformClick()
        End If
    End Sub

#End Region

#Region "ATF-Remolques"


    ''' <summary>
    ''' Opens the trailer dialog and appends the object it returns to the grid's bound list only on
    ''' OK; Cancel leaves the list untouched.
    ''' </summary>
    Private Sub ATFRemolquesAgregarSimpleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ATFRemolquesAgregarSimpleButton.Click
        If bEnableEvents Then
            bEnableEvents = False

            Try
                ' The Using disposes the dialog when the block ends, so RemolqueInfo has to be
                ' read inside it, as it is here.
                Using oFormChild = New TrailerEditForm
                    If oFormChild.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' The list behind the grid is the storage itself, so the new object is
                        ' added to it directly. If the DataSource is not a list of trailers,
                        ' TryCast gives Nothing, Add throws and the Catch shows the message.
                        Dim oDTSource As List(Of CartaPorteCore.EntityObjects.CLS_CartaPorteAutoTransporteFederal_Info.CLS_Remolque_Info) = TryCast(ATFRemolquesGridView.DataSource, List(Of CartaPorteCore.EntityObjects.CLS_CartaPorteAutoTransporteFederal_Info.CLS_Remolque_Info))
                        oDTSource.Add(oFormChild.RemolqueInfo)
                        ' A List(Of T) raises no change notifications, so without RefreshData the
                        ' grid would not show the appended row.
                        ATFRemolquesGridView.RefreshData()
                    End If
                End Using

            Catch ex As Exception
                MessageBox.Show(String.Format("ATFRemolquesAgregarSimpleButton_Click: {0}", ex.Message),
                                "Información",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Edits the focused trailer through a clone, so Cancel discards every change and the object
    ''' shown in the grid keeps its values.
    ''' </summary>
    Private Sub ATFRemolquesEditarSimpleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ATFRemolquesEditarSimpleButton.Click
        If bEnableEvents Then
            bEnableEvents = False

            Try
                ' When no trailer object has focus, TryCast gives Nothing; Exit Try then jumps
                ' past End Try, and the Finally block still restores bEnableEvents.
                Dim oData = TryCast(ATFRemolquesGridView.GetFocusedRow, CartaPorteCore.EntityObjects.CLS_CartaPorteAutoTransporteFederal_Info.CLS_Remolque_Info)
                If oData Is Nothing Then
                    Exit Try
                End If
                Using oFormChild = New TrailerEditForm
                    ' The dialog works on a Clone, so nothing in the grid changes while it is open
                    ' or if it is cancelled.
                    oFormChild.RemolqueInfo = CType(oData.Clone, CartaPorteCore.EntityObjects.CLS_CartaPorteAutoTransporteFederal_Info.CLS_Remolque_Info)
                    If oFormChild.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' On OK every public property of the edited clone is copied onto the
                        ' original object. The list therefore keeps the same instance in the same
                        ' position. Replacing the object instead would mean finding and
                        ' overwriting its slot in the list.
                        For Each oPropertyInfo In GetType(CartaPorteCore.EntityObjects.CLS_CartaPorteAutoTransporteFederal_Info.CLS_Remolque_Info).GetProperties()
                            Dim value = oPropertyInfo.GetValue(oFormChild.RemolqueInfo, Nothing)
                            oPropertyInfo.SetValue(oData, value)
                        Next
                        ' The object was changed in place without notifying the grid, so
                        ' RefreshData is what makes the new values visible.
                        ATFRemolquesGridView.RefreshData()
                    End If
                End Using

            Catch ex As Exception
                MessageBox.Show(String.Format("ATFRemolquesEditarSimpleButton_Click: {0}", ex.Message),
                                "Información",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Removes the selected trailer rows after a Yes answer; unlike the goods grid there are no
    ''' totals to recompute.
    ''' </summary>
    Private Sub ATFRemolquesBorrarSimpleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ATFRemolquesBorrarSimpleButton.Click
        If bEnableEvents Then
            bEnableEvents = False

            Try
                ' An empty selection skips the prompt entirely, so the handler just restores the
                ' flag.
                If GetSelectedRows(ATFRemolquesGridView).Count > 0 Then

                    If MessageBox.Show("¿Borrar el registro seleccionado?",
                                       "Información",
                                       MessageBoxButtons.YesNo,
                                       MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then

                        ATFRemolquesGridView.DeleteSelectedRows()

                    End If

                End If

            Catch ex As Exception
                MessageBox.Show(String.Format("ATFRemolquesBorrarSimpleButton_Click: {0}", ex.Message),
                                "Información",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Raises the trailer edit button's Click, so the focused-row check, the clone handling and the
    ''' bEnableEvents guard of that handler all apply; IsRow must accept the grid first.
    ''' </summary>
    Private Sub ATFRemolquesGridView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ATFRemolquesGridView.DoubleClick
        If Classes.CLS_Funciones.IsRow(ATFRemolquesGridView) Then
            ATFRemolquesEditarSimpleButton.PerformClick()
        End If
    End Sub

#End Region

#Region "TM-Contenedores"

    ''' <summary>
    ''' Adds a container from ContainerForm to the bound list on OK. It follows the same flow as the
    ''' trailer add, including the exception on a DataSource of another type.
    ''' </summary>
    Private Sub TMContenedoresAgregarSimpleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TMContenedoresAgregarSimpleButton.Click
        If bEnableEvents Then
            bEnableEvents = False

            Try
                Using oFormChild = New ContainerForm
                    If oFormChild.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Dim oDTSource As List(Of CartaPorteCore.EntityObjects.CLS_CartaPorteTransporteMaritimo_Info.CLS_Contenedor_Info) = TryCast(TMContenedoresGridView.DataSource, List(Of CartaPorteCore.EntityObjects.CLS_CartaPorteTransporteMaritimo_Info.CLS_Contenedor_Info))
                        ' ContenedorInfo is read before the Using block disposes the dialog.
                        oDTSource.Add(oFormChild.ContenedorInfo)
                        ' Needed because the plain list does not tell the grid about the new
                        ' element.
                        TMContenedoresGridView.RefreshData()
                    End If
                End Using

            Catch ex As Exception
                MessageBox.Show(String.Format("TMContenedoresAgregarSimpleButton_Click: {0}", ex.Message),
                                "Información",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Edits the focused container through a clone and writes the result back into the original
    ''' object only on OK.
    ''' </summary>
    Private Sub TMContenedoresEditarSimpleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TMContenedoresEditarSimpleButton.Click
        If bEnableEvents Then
            bEnableEvents = False

            Try
                ' No focused container means TryCast gives Nothing and the handler leaves through
                ' Exit Try, with Finally still running.
                Dim oData = TryCast(TMContenedoresGridView.GetFocusedRow, CartaPorteCore.EntityObjects.CLS_CartaPorteTransporteMaritimo_Info.CLS_Contenedor_Info)
                If oData Is Nothing Then
                    Exit Try
                End If
                Using oFormChild = New ContainerForm
                    ' Passing a Clone keeps the grid's object unchanged if the dialog is
                    ' cancelled.
                    oFormChild.ContenedorInfo = CType(oData.Clone, CartaPorteCore.EntityObjects.CLS_CartaPorteTransporteMaritimo_Info.CLS_Contenedor_Info)
                    If oFormChild.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' Copies each public property of the edited clone onto the original, so
                        ' the list keeps the same instance.
                        For Each oPropertyInfo In GetType(CartaPorteCore.EntityObjects.CLS_CartaPorteTransporteMaritimo_Info.CLS_Contenedor_Info).GetProperties()
                            Dim value = oPropertyInfo.GetValue(oFormChild.ContenedorInfo, Nothing)
                            oPropertyInfo.SetValue(oData, value)
                        Next
                        TMContenedoresGridView.RefreshData()
                    End If
                End Using

            Catch ex As Exception
                MessageBox.Show(String.Format("TMContenedoresEditarSimpleButton_Click: {0}", ex.Message),
                                "Información",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected containers, all of them if several are selected, after the Yes/No
    ''' prompt.
    ''' </summary>
    Private Sub TMContenedoresBorrarSimpleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TMContenedoresBorrarSimpleButton.Click
        If bEnableEvents Then
            bEnableEvents = False

            Try
                If GetSelectedRows(TMContenedoresGridView).Count > 0 Then

                    If MessageBox.Show("¿Borrar el registro seleccionado?",
                                       "Información",
                                       MessageBoxButtons.YesNo,
                                       MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then

                        TMContenedoresGridView.DeleteSelectedRows()

                    End If

                End If

            Catch ex As Exception
                MessageBox.Show(String.Format("TMContenedoresBorrarSimpleButton_Click: {0}", ex.Message),
                                "Información",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Routes the double-click through the container edit button so its guard and error handling
    ''' apply.
    ''' </summary>
    Private Sub TMContenedoresGridView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TMContenedoresGridView.DoubleClick
        If Classes.CLS_Funciones.IsRow(TMContenedoresGridView) Then
            TMContenedoresEditarSimpleButton.PerformClick()
        End If
    End Sub

#End Region

#Region "TF-DerechosDePaso"

    ''' <summary>
    ''' Adds a right of way returned by RightOfWayForm to the bound list on OK; Cancel changes
    ''' nothing.
    ''' </summary>
    Private Sub TFDerPasoAgregarSimpleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TFDerPasoAgregarSimpleButton.Click
        If bEnableEvents Then
            bEnableEvents = False

            Try
                Using oFormChild = New RightOfWayForm
                    If oFormChild.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' A DataSource that is not a list of rights of way makes TryCast return
                        ' Nothing, so Add throws and the Catch reports it.
                        Dim oDTSource As List(Of CartaPorteCore.EntityObjects.CLS_CartaPorteTransporteFerroviario_Info.CLS_DerechoDePaso_Info) = TryCast(TFDerechosDePasoGridView.DataSource, List(Of CartaPorteCore.EntityObjects.CLS_CartaPorteTransporteFerroviario_Info.CLS_DerechoDePaso_Info))
                        oDTSource.Add(oFormChild.DerechoDePasoInfo)
                        ' Refreshes the grid because the list raises no notification of its own.
                        TFDerechosDePasoGridView.RefreshData()
                    End If
                End Using

            Catch ex As Exception
                MessageBox.Show(String.Format("TFDerPasoAgregarSimpleButton_Click: {0}", ex.Message),
                                "Información",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Edits the focused right of way on a clone and copies the result back only when the dialog
    ''' returns OK.
    ''' </summary>
    Private Sub TFDerPasoEditarSimpleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TFDerPasoEditarSimpleButton.Click
        If bEnableEvents Then
            bEnableEvents = False

            Try
                ' Without a focused right-of-way object the handler exits the Try at once; Finally
                ' still re-enables events.
                Dim oData = TryCast(TFDerechosDePasoGridView.GetFocusedRow, CartaPorteCore.EntityObjects.CLS_CartaPorteTransporteFerroviario_Info.CLS_DerechoDePaso_Info)
                If oData Is Nothing Then
                    Exit Try
                End If
                Using oFormChild = New RightOfWayForm
                    ' The clone isolates the dialog's edits from the object bound to the grid
                    ' until OK.
                    oFormChild.DerechoDePasoInfo = CType(oData.Clone, CartaPorteCore.EntityObjects.CLS_CartaPorteTransporteFerroviario_Info.CLS_DerechoDePaso_Info)
                    If oFormChild.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' Copies every public property back onto the original object instead of
                        ' replacing it in the list.
                        For Each oPropertyInfo In GetType(CartaPorteCore.EntityObjects.CLS_CartaPorteTransporteFerroviario_Info.CLS_DerechoDePaso_Info).GetProperties()
                            Dim value = oPropertyInfo.GetValue(oFormChild.DerechoDePasoInfo, Nothing)
                            oPropertyInfo.SetValue(oData, value)
                        Next
                        TFDerechosDePasoGridView.RefreshData()
                    End If
                End Using

            Catch ex As Exception
                MessageBox.Show(String.Format("TFDerPasoEditarSimpleButton_Click: {0}", ex.Message),
                                "Información",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected rights of way after confirmation; nothing else on the form is
    ''' recalculated.
    ''' </summary>
    Private Sub TFDerPasoBorrarSimpleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TFDerPasoBorrarSimpleButton.Click
        If bEnableEvents Then
            bEnableEvents = False

            Try
                If GetSelectedRows(TFDerechosDePasoGridView).Count > 0 Then

                    If MessageBox.Show("¿Borrar el registro seleccionado?",
                                       "Información",
                                       MessageBoxButtons.YesNo,
                                       MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then

                        TFDerechosDePasoGridView.DeleteSelectedRows()

                    End If

                End If

            Catch ex As Exception
                MessageBox.Show(String.Format("TFDerPasoBorrarSimpleButton_Click: {0}", ex.Message),
                                "Información",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Goes through the edit button so a double-click and a button press share one edit path.
    ''' </summary>
    Private Sub TFDerechosDePasoGridView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TFDerechosDePasoGridView.DoubleClick
        If Classes.CLS_Funciones.IsRow(TFDerechosDePasoGridView) Then
            TFDerPasoEditarSimpleButton.PerformClick()
        End If
    End Sub

#End Region

#Region "TF-Carros"

    ''' <summary>
    ''' Adds a rail car from RailCarEditForm to the bound list on OK and refreshes the grid.
    ''' </summary>
    Private Sub TFCarrosAgregarSimpleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TFCarrosAgregarSimpleButton.Click
        If bEnableEvents Then
            bEnableEvents = False

            Try
                ' The dialog is disposed at End Using, after CarroInfo has been taken from it.
                Using oFormChild = New RailCarEditForm
                    If oFormChild.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' As in the other grids, a DataSource of another type gives Nothing here
                        ' and the Add below throws into the Catch.
                        Dim oDTSource As List(Of CartaPorteCore.EntityObjects.CLS_CartaPorteTransporteFerroviarioCarro_Info) = TryCast(TFCarrosGridView.DataSource, List(Of CartaPorteCore.EntityObjects.CLS_CartaPorteTransporteFerroviarioCarro_Info))
                        oDTSource.Add(oFormChild.CarroInfo)
                        TFCarrosGridView.RefreshData()
                    End If
                End Using

            Catch ex As Exception
                MessageBox.Show(String.Format("TFCarrosAgregarSimpleButton_Click: {0}", ex.Message),
                                "Información",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Edits the focused rail car through a clone; on OK its values are copied into the original,
    ''' on Cancel they are dropped.
    ''' </summary>
    Private Sub TFCarrosEditarSimpleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TFCarrosEditarSimpleButton.Click
        If bEnableEvents Then
            bEnableEvents = False

            Try
                ' No focused rail car means Exit Try, and Finally still restores the flag.
                Dim oData = TryCast(TFCarrosGridView.GetFocusedRow, CartaPorteCore.EntityObjects.CLS_CartaPorteTransporteFerroviarioCarro_Info)
                If oData Is Nothing Then
                    Exit Try
                End If
                Using oFormChild = New RailCarEditForm
                    ' Handing the dialog a Clone keeps the original untouched until OK is
                    ' confirmed.
                    oFormChild.CarroInfo = CType(oData.Clone, CartaPorteCore.EntityObjects.CLS_CartaPorteTransporteFerroviarioCarro_Info)
                    If oFormChild.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' Copies each public property so the edited values land in the instance
                        ' the list already holds.
                        For Each oPropertyInfo In GetType(CartaPorteCore.EntityObjects.CLS_CartaPorteTransporteFerroviarioCarro_Info).GetProperties()
                            Dim value = oPropertyInfo.GetValue(oFormChild.CarroInfo, Nothing)
                            oPropertyInfo.SetValue(oData, value)
                        Next
                        TFCarrosGridView.RefreshData()
                    End If
                End Using

            Catch ex As Exception
                MessageBox.Show(String.Format("TFCarrosEditarSimpleButton_Click: {0}", ex.Message),
                                "Información",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected rail cars after a Yes answer; DeleteSelectedRows removes them from the
    ''' bound list.
    ''' </summary>
    Private Sub TFCarrosBorrarSimpleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TFCarrosBorrarSimpleButton.Click
        If bEnableEvents Then
            bEnableEvents = False

            Try
                If GetSelectedRows(TFCarrosGridView).Count > 0 Then

                    If MessageBox.Show("¿Borrar el registro seleccionado?",
                                       "Información",
                                       MessageBoxButtons.YesNo,
                                       MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then

                        TFCarrosGridView.DeleteSelectedRows()

                    End If

                End If

            Catch ex As Exception
                MessageBox.Show(String.Format("TFCarrosBorrarSimpleButton_Click: {0}", ex.Message),
                                "Información",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Raises the rail car edit button's Click when IsRow accepts the grid.
    ''' </summary>
    Private Sub TFCarrosGridView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TFCarrosGridView.DoubleClick
        If Classes.CLS_Funciones.IsRow(TFCarrosGridView) Then
            TFCarrosEditarSimpleButton.PerformClick()
        End If
    End Sub

#End Region

#Region "Operadores"

    ''' <summary>
    ''' Operators and owners share TransportFigureDialog. The figure kind is set before the dialog
    ''' is shown, and the result is read from the property that matches that kind, here
    ''' OperadorInfo.
    ''' </summary>
    Private Sub OperAgregarSimpleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OperAgregarSimpleButton.Click
        If bEnableEvents Then
            bEnableEvents = False

            Try
                Using oFormChild = New TransportFigureDialog
                    ' Set before ShowDialog so the dialog already knows the figure kind when it
                    ' opens.
                    oFormChild.FiguraTransporte = CartaPorteCore.General.CLS_Enumeradores.eFiguraTransporte.Operador
                    If oFormChild.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Dim oDTSource As List(Of CartaPorteCore.EntityObjects.CLS_CartaPorteOperador_Info) = TryCast(OperadoresGridView.DataSource, List(Of CartaPorteCore.EntityObjects.CLS_CartaPorteOperador_Info))
                        ' Appends the operator to the grid's bound list; a DataSource of another
                        ' type makes TryCast give Nothing and this Add throw into the Catch.
                        oDTSource.Add(oFormChild.OperadorInfo)

                        ' The list gives the grid no notice of changes, so the refresh is required
                        ' to show the new operator.
                        OperadoresGridView.RefreshData()
                    End If
                End Using

            Catch ex As Exception
                MessageBox.Show(String.Format("OperAgregarSimpleButton_Click: {0}", ex.Message),
                                "Información",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Edits the focused operator through a clone, using the same figure kind as the add path, and
    ''' writes the values back only on OK.
    ''' </summary>
    Private Sub OperEditarSimpleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OperEditarSimpleButton.Click
        If bEnableEvents Then
            bEnableEvents = False

            Try
                ' Without a focused operator object the handler leaves through Exit Try, and
                ' Finally still re-enables events.
                Dim oData = TryCast(OperadoresGridView.GetFocusedRow, CartaPorteCore.EntityObjects.CLS_CartaPorteOperador_Info)
                If oData Is Nothing Then
                    Exit Try
                End If
                Using oFormChild = New TransportFigureDialog
                    ' The figure kind is set here as in the add handler, before the clone is
                    ' assigned and the dialog is shown.
                    oFormChild.FiguraTransporte = CartaPorteCore.General.CLS_Enumeradores.eFiguraTransporte.Operador
                    oFormChild.OperadorInfo = CType(oData.Clone, CartaPorteCore.EntityObjects.CLS_CartaPorteOperador_Info)
                    If oFormChild.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' Copies every public property of the edited clone onto the original, so
                        ' the operator instance in the list is kept.
                        For Each oPropertyInfo In GetType(CartaPorteCore.EntityObjects.CLS_CartaPorteOperador_Info).GetProperties()
                            Dim value = oPropertyInfo.GetValue(oFormChild.OperadorInfo, Nothing)
                            oPropertyInfo.SetValue(oData, value)
                        Next
                        OperadoresGridView.RefreshData()
                    End If
                End Using

            Catch ex As Exception
                MessageBox.Show(String.Format("OperEditarSimpleButton_Click: {0}", ex.Message),
                                "Información",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected operators after confirmation; several selected rows are removed
    ''' together.
    ''' </summary>
    Private Sub OperBorrarSimpleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OperBorrarSimpleButton.Click
        If bEnableEvents Then
            bEnableEvents = False

            Try
                If GetSelectedRows(OperadoresGridView).Count > 0 Then

                    If MessageBox.Show("¿Borrar el registro seleccionado?",
                                       "Información",
                                       MessageBoxButtons.YesNo,
                                       MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then

                        OperadoresGridView.DeleteSelectedRows()

                    End If

                End If

            Catch ex As Exception
                MessageBox.Show(String.Format("OperBorrarSimpleButton_Click: {0}", ex.Message),
                                "Información",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
            Finally
                bEnableEvents = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Sends the double-click through the operator edit button so its guard, clone and copy-back
    ''' logic apply.
    ''' </summary>
    Private Sub OperadoresGridView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles OperadoresGridView.DoubleClick
        If Classes.CLS_Funciones.IsRow(OperadoresGridView) Then
            OperEditarSimpleButton.PerformClick()
        End If
    End Sub

#End Region

#Region "Propietarios"

    ''' <summary>
    ''' Adds an owner with the same shared dialog, set to the Propietario figure kind, and reads the
    ''' result from PropietarioInfo.
    ''' </summary>
    Private Sub PropAgregarSimpleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PropAgregarSimpleButton.Click
        If bEnableEvents Then
            bEnableEvents = False

            Try
                Using oFormChild = New TransportFigureDialog
                    ' Selecting Propietario here is what makes PropietarioInfo, not OperadorInfo,
                    ' the property to read after OK.
                    oFormChild.FiguraTransporte = CartaPorteCore.General.CLS_Enumeradores.eFiguraTransporte.Propietario
                    If oFormChild.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Dim oDTSource As List(Of CartaPorteCore.EntityObjects.CLS_CartaPortePropietario_Info) = TryCast(PropietariosGridView.DataSource, List(Of CartaPorteCore.EntityObjects.CLS_CartaPortePropietario_Info))
                        ' Appends the owner to the bound list. A DataSource of another type gives
                        ' Nothing and this Add throws into the Catch.
                        oDTSource.Add(oFormChild.PropietarioInfo)

                        PropietariosGridView.RefreshData()
                    End If
                End Using

            Catch ex As Exception
                MessageBox.Show(String.Format("PropAgregarSimpleButton_Click: {0}", ex.Message),
                                "Información",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
            Finally
                ' Re-enables the other guarded handlers whether the add succeeded, was cancelled
                ' or threw.
                bEnableEvents = True
            End Try
        End If
    End Sub

#End Region

End Class
End Namespace
