Imports CartaPorteCore.General.CLS_Enumeradores

Namespace DataLayer
    ''' <summary>
    ''' The road-freight (autotransporte federal) views over the module's waybill tables
    ''' (Schema/cartaporte_operacion.sql), each registered as a host book so the captures can use
    ''' it. National = not international; international entry / exit by EntradaSalidaMercancia.
    ''' Single-table views, so the host can write through them.
    ''' </summary>
    Friend NotInheritable Class CLS_VistasATF_DAL
        Private Sub New()
        End Sub

        Public Const ComplementoNacional As String = "VW_CP_ATF_COMPLEMENTO_NAC"
        Public Const ComplementoEntrada As String = "VW_CP_ATF_COMPLEMENTO_INT_ENT"
        Public Const ComplementoSalida As String = "VW_CP_ATF_COMPLEMENTO_INT_SAL"
        Public Const MercanciaNacional As String = "VW_CP_ATF_MERCANCIA_NAC"
        Public Const MercanciaEntrada As String = "VW_CP_ATF_MERCANCIA_INT_ENT"
        Public Const MercanciaSalida As String = "VW_CP_ATF_MERCANCIA_INT_SAL"
        Public Const Ubicacion As String = "VW_CP_ATF_UBICACION"
        ''' <summary>The column of every view that holds the operation (the capture's document).</summary>
        Public Const RelationField As String = "OperacionId"

        Private Enum Alcance
            Todas
            Nacional
            Entrada
            Salida
        End Enum

        ''' <summary>Condition on CP_Complemento for road freight of the given scope.</summary>
        Private Shared Function Condicion(alcance As Alcance) As String
            Dim sql As String = "TipoTransporte = " & CInt(eTipoTransporte.Autotransporte)
            Select Case alcance
                Case Alcance.Nacional : sql &= " AND TransporteInternacional = 0"
                Case Alcance.Entrada : sql &= " AND TransporteInternacional = 1 AND EntradaSalidaMercancia = " & CInt(eEntradaSalidaMercancia.Entrada)
                Case Alcance.Salida : sql &= " AND TransporteInternacional = 1 AND EntradaSalidaMercancia = " & CInt(eEntradaSalidaMercancia.Salida)
            End Select
            Return sql
        End Function

        Private Shared Function DeOperaciones(tabla As String, alcance As Alcance) As String
            Return String.Format("SELECT * FROM {0} WHERE OperacionId IN (SELECT OperacionId FROM CP_Complemento WHERE {1})", tabla, Condicion(alcance))
        End Function

        Public Shared Function Complemento(nombre As String) As Integer
            Dim a As Alcance = If(nombre = ComplementoNacional, Alcance.Nacional, If(nombre = ComplementoEntrada, Alcance.Entrada, Alcance.Salida))
            Return CLS_eBook_DAL.GetOrCreateViewBook(nombre, "Complemento Carta Porte autotransporte federal", "OperacionId",
                                                     "SELECT * FROM CP_Complemento WHERE " & Condicion(a))
        End Function

        Public Shared Function Mercancia(nombre As String) As Integer
            Dim a As Alcance = If(nombre = MercanciaNacional, Alcance.Nacional, If(nombre = MercanciaEntrada, Alcance.Entrada, Alcance.Salida))
            Return CLS_eBook_DAL.GetOrCreateViewBook(nombre, "Mercancías autotransporte federal", "Id", DeOperaciones("CP_Mercancia", a))
        End Function

        Public Shared Function Ubicaciones() As Integer
            Return CLS_eBook_DAL.GetOrCreateViewBook(Ubicacion, "Ubicaciones autotransporte federal", "Id", DeOperaciones("CP_Ubicacion", Alcance.Todas))
        End Function

        ''' <summary>The book id of a view, creating the view when it is not registered yet.</summary>
        Public Shared Function BookId(nombre As String) As Integer
            Dim id As Integer = CLS_eBook_DAL.BookId(nombre)
            If id > 0 Then Return id
            If nombre = Ubicacion Then Return Ubicaciones()
            If nombre.StartsWith("VW_CP_ATF_MERCANCIA") Then Return Mercancia(nombre)
            Return Complemento(nombre)
        End Function
    End Class
End Namespace
