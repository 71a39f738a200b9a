Namespace General
    ''' <summary>The module's enumerations. Where the forms spell one value several ways, the
    ''' spellings are members with the same value, so a value set under one name reads under another.
    ''' (VB names are case-insensitive: AEREO/Aereo, ORIGEN/Origen ... are one member already.)</summary>
    Public Class CLS_Enumeradores

        ' Transport mode; the numbers are the SAT c_CveTransporte keys (01 .. 05).
        ' 0 = NoDefinido = Ninguno = Desconocido = SinPlantillaTransporte: no fixed mode (the form's
        '     unset value; in a catalog field it means "any mode").
        ' 1 = Autotransporte = AutoTransporteFederal = Autotransporte_federal = Federal = Terrestre
        '     (menu code 01; Terrestre is the road mode beside Aereo and Maritimo in CTRL_Ubicacion).
        ' 2 = Maritimo = TransporteMaritimo = Transporte_maritimo = TrasporteMaritimo = PASAJEROS
        '     (PASAJEROS is only used to show and check the goods detail, DetalleMercancia, which the
        '     complement asks for in maritime transport, and it stands beside Maritimo in the
        '     currency/value rule; no caller sets it, so it names the maritime mode).
        ' 3 = Aereo = TransporteAereo = Transporte_aereo = TrasporteAereo
        ' 4 = Ferroviario = TransporteFerroviario = Transporte_ferroviario = TrasporteFerroviario
        ' 5 = Ducto
        Public Enum eTipoTransporte
            NoDefinido = 0
            Ninguno = 0
            Desconocido = 0
            SinPlantillaTransporte = 0
            Autotransporte = 1
            AutoTransporteFederal = 1
            Autotransporte_federal = 1
            Federal = 1
            Terrestre = 1
            Maritimo = 2
            TransporteMaritimo = 2
            Transporte_maritimo = 2
            TrasporteMaritimo = 2
            PASAJEROS = 2
            Aereo = 3
            TransporteAereo = 3
            Transporte_aereo = 3
            TrasporteAereo = 3
            Ferroviario = 4
            TransporteFerroviario = 4
            Transporte_ferroviario = 4
            TrasporteFerroviario = 4
            Ducto = 5
        End Enum

        ' Obligation of a field. CLS_Funciones.FieldIsValid enforces only Mandatory.
        ' 0 = Opcional = OpcionalSinValor = PermitidoNoRequerido: may be left empty.
        ' 1 = Mandatory = Obligatorio = Obligatoria = Requerido: must be filled.
        ' 2 = Mandatory_Depending_on_value: becomes Mandatory for the transport modes listed.
        ' 3 = Not_Used = NoAplica = Nulo: not captured (hidden items).
        Public Enum eTipoObligacion
            Opcional = 0
            OpcionalSinValor = 0
            PermitidoNoRequerido = 0
            Mandatory = 1
            Obligatorio = 1
            Obligatoria = 1
            Requerido = 1
            Mandatory_Depending_on_value = 2
            Not_Used = 3
            NoAplica = 3
            Nulo = 3
        End Enum

        ' Kind of location.
        ' 1 = Origen = uOrigen = DatosUbicacion (UbicacionForm is opened with Origen or Destino only;
        '     its sizes pair DatosUbicacion with UbicacionDestino, so DatosUbicacion is the origin).
        ' 2 = Destino = uDestino = UbicacionDestino = DestinoMercancia (the total distance adds the
        '     DistanciaRecorrida of every destination, as the complement does).
        Public Enum eTipoUbicacion
            Origen = 1
            uOrigen = 1
            DatosUbicacion = 1
            Destino = 2
            uDestino = 2
            UbicacionDestino = 2
            DestinoMercancia = 2
        End Enum

        ' Section of the waybill a catalog field belongs to. TRANSPORTE_AEREO = TransporteAereo (the
        ' quantities carried, CantidadTransportaForm, are filed under the air section; no field name
        ' repeats between them). Every other name is its own section: Contenedor is the maritime
        ' container, ContenedorCarta the rail car's container, Cct_Complementos the rights of way,
        ' X_Figura the figure's own fields and X the figure's address.
        Public Enum eCartaPorteSeccion
            Encabezado = 1
            DatosFacturacion
            OperacionConceptoSeccion
            Ubicacion_1
            Ubicacion_2
            Ubicacion_3
            Ubicacion_4
            Mercancias
            BienesTransp
            DetalleMercancia
            AutoTransporteFederal
            AutoTransporteFedSCT
            AutoTransporteFedVehiculo
            TransporteMaritimo
            Contenedor
            TransporteAereo
            TRANSPORTE_AEREO = TransporteAereo
            TransporteFerroviario
            Cct_Complementos
            CarroTransporteFerroviario
            ContenedorCarta
            Operador
            Operador_Figura
            Propietario
            Propietario_Figura
            Arrendatario
            Arrendatario_Figura
            Notificado
            Notificado_Figura
        End Enum

        ' Goods entering or leaving the country (ENTRADA/Entrada, SALIDA/Salida are one VB name).
        Public Enum eEntradaSalidaMercancia
            Ninguno = 0
            Entrada = 1
            Salida = 2
        End Enum

        ' Transport figure; the numbers are the SAT c_FiguraTransporte keys 01 .. 04.
        Public Enum eFiguraTransporte
            Operador = 1
            Propietario = 2
            Arrendatario = 3
            Notificado = 4
        End Enum

        ' Maritime traffic of a location; Nulo = not given.
        Public Enum eNavegacionTrafico
            Nulo = 0
            Altura = 1
            Cabotaje = 2
        End Enum

        ' Step status of a progress row; the value is the image index in the status collection
        ' (0 none, 1 wait, 2 check, 3 error). None = Empty: no status yet.
        Public Enum eStatusStepType
            None = 0
            Empty = 0
            Process = 1
            Success = 2
            [Error] = 3
        End Enum

        ' CFDI version as stored by CTRL_ConfiguracionGeneral: the position in the host's
        ' eCFDVersion list, where index 4 is version 3.3.
        Public Enum eVersion
            V33 = 4
        End Enum

    End Class
End Namespace
