-- Carta Porte complement of an operation (waybill), stored by CLS_OperacionCartaPorte_DAL.
-- One table per entity list, every row keyed by the operation's id (eFact_Operacion.Id).
-- Linea keeps the order of a list; MercanciaLinea / CarroLinea tie a row to its parent line.
-- Applying this file twice is harmless.

CREATE TABLE IF NOT EXISTS CP_Complemento (
  OperacionId INT NOT NULL PRIMARY KEY,
  BookId INT NOT NULL DEFAULT 0,
  TipoTransporte INT NOT NULL DEFAULT 0,
  TransporteInternacional TINYINT NOT NULL DEFAULT 0,
  EntradaSalidaMercancia INT NOT NULL DEFAULT 0,
  ViaEntradaSalida VARCHAR(10) NOT NULL DEFAULT '',
  TotalDistanciaRecorrida DECIMAL(18,6) NOT NULL DEFAULT 0,
  FiguraCveTransporte VARCHAR(10) NOT NULL DEFAULT '',
  UnidadPeso VARCHAR(10) NOT NULL DEFAULT '',
  NumTotalMercancias INT NOT NULL DEFAULT 0,
  PesoBrutoTotal DECIMAL(18,6) NOT NULL DEFAULT 0,
  PesoNetoTotal DECIMAL(18,6) NOT NULL DEFAULT 0,
  CargoPorTasacion DECIMAL(18,6) NOT NULL DEFAULT 0,
  KEY IX_CP_Complemento_Book (BookId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS CP_Ubicacion (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  OperacionId INT NOT NULL,
  Linea INT NOT NULL,
  TipoUbicacion INT NOT NULL DEFAULT 0,
  Intermedio TINYINT NOT NULL DEFAULT 0,
  IDUbicacion VARCHAR(20) NOT NULL DEFAULT '',
  Extranjero TINYINT NOT NULL DEFAULT 0,
  RFC VARCHAR(13) NOT NULL DEFAULT '',
  Nombre VARCHAR(254) NOT NULL DEFAULT '',
  NumRegIdTrib VARCHAR(40) NOT NULL DEFAULT '',
  ResidenciaFiscal VARCHAR(10) NOT NULL DEFAULT '',
  NumEstacion VARCHAR(60) NOT NULL DEFAULT '',
  NombreEstacion VARCHAR(254) NOT NULL DEFAULT '',
  NavegacionTrafico INT NOT NULL DEFAULT 0,
  FechaHora DATETIME NULL,
  TipoEstacion VARCHAR(10) NOT NULL DEFAULT '',
  DistanciaRecorrida DECIMAL(18,6) NOT NULL DEFAULT 0,
  TieneDomicilio TINYINT NOT NULL DEFAULT 0,
  Calle VARCHAR(100) NOT NULL DEFAULT '',
  NumeroExterior VARCHAR(55) NOT NULL DEFAULT '',
  NumeroInterior VARCHAR(55) NOT NULL DEFAULT '',
  Colonia VARCHAR(100) NOT NULL DEFAULT '',
  Localidad VARCHAR(100) NOT NULL DEFAULT '',
  Referencia VARCHAR(250) NOT NULL DEFAULT '',
  Municipio VARCHAR(100) NOT NULL DEFAULT '',
  Estado VARCHAR(100) NOT NULL DEFAULT '',
  Pais VARCHAR(100) NOT NULL DEFAULT '',
  CodigoPostal VARCHAR(12) NOT NULL DEFAULT '',
  KEY IX_CP_Ubicacion_Operacion (OperacionId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS CP_Mercancia (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  OperacionId INT NOT NULL,
  Linea INT NOT NULL,
  BienesTransportados VARCHAR(20) NOT NULL DEFAULT '',
  ClaveSTCC VARCHAR(10) NOT NULL DEFAULT '',
  Descripcion VARCHAR(1000) NOT NULL DEFAULT '',
  Cantidad DECIMAL(18,6) NOT NULL DEFAULT 0,
  ClaveUnidad VARCHAR(10) NOT NULL DEFAULT '',
  Unidad VARCHAR(50) NOT NULL DEFAULT '',
  Dimensiones VARCHAR(20) NOT NULL DEFAULT '',
  PesoEnKg DECIMAL(18,6) NOT NULL DEFAULT 0,
  Moneda VARCHAR(10) NOT NULL DEFAULT '',
  ValorMercancia DECIMAL(18,6) NOT NULL DEFAULT 0,
  MaterialPeligroso TINYINT NOT NULL DEFAULT 0,
  CveMaterialPeligroso VARCHAR(10) NOT NULL DEFAULT '',
  Embalaje VARCHAR(10) NOT NULL DEFAULT '',
  DescripcionEmbalaje VARCHAR(254) NOT NULL DEFAULT '',
  FraccionArancelaria VARCHAR(20) NOT NULL DEFAULT '',
  UUIDComercioExterior VARCHAR(36) NOT NULL DEFAULT '',
  TieneDetalle TINYINT NOT NULL DEFAULT 0,
  DetUnidadPeso VARCHAR(10) NOT NULL DEFAULT '',
  DetPesoBruto DECIMAL(18,6) NOT NULL DEFAULT 0,
  DetPesoNeto DECIMAL(18,6) NOT NULL DEFAULT 0,
  DetPesoTara DECIMAL(18,6) NOT NULL DEFAULT 0,
  DetNumPiezas INT NOT NULL DEFAULT 0,
  KEY IX_CP_Mercancia_Operacion (OperacionId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS CP_CantidadTransporta (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  OperacionId INT NOT NULL,
  MercanciaLinea INT NOT NULL,
  Linea INT NOT NULL,
  CantidadTransporta DECIMAL(18,6) NOT NULL DEFAULT 0,
  IDOrigen VARCHAR(20) NOT NULL DEFAULT '',
  IDDestino VARCHAR(20) NOT NULL DEFAULT '',
  CveTransporte VARCHAR(10) NOT NULL DEFAULT '',
  KEY IX_CP_CantidadTransporta_Operacion (OperacionId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS CP_AutotransporteFederal (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  OperacionId INT NOT NULL,
  AutoTransporteFederal VARCHAR(50) NOT NULL DEFAULT '',
  PermisoSCT VARCHAR(10) NOT NULL DEFAULT '',
  NumPermisoSCT VARCHAR(50) NOT NULL DEFAULT '',
  NumPolizaSeguro VARCHAR(50) NOT NULL DEFAULT '',
  NombreAseguradora VARCHAR(254) NOT NULL DEFAULT '',
  ConfigVehicular VARCHAR(10) NOT NULL DEFAULT '',
  PlacaVM VARCHAR(10) NOT NULL DEFAULT '',
  AnioModeloVM INT NOT NULL DEFAULT 0,
  UNIQUE KEY UX_CP_AutotransporteFederal_Operacion (OperacionId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS CP_Remolque (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  OperacionId INT NOT NULL,
  Linea INT NOT NULL,
  SubTipoRemolque VARCHAR(10) NOT NULL DEFAULT '',
  Placa VARCHAR(10) NOT NULL DEFAULT '',
  KEY IX_CP_Remolque_Operacion (OperacionId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS CP_TransporteMaritimo (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  OperacionId INT NOT NULL,
  PermisoSCT VARCHAR(10) NOT NULL DEFAULT '',
  NumPermisoSCT VARCHAR(50) NOT NULL DEFAULT '',
  NumPolizaSeguro VARCHAR(50) NOT NULL DEFAULT '',
  NombreAseguradora VARCHAR(254) NOT NULL DEFAULT '',
  LineaNaviera VARCHAR(254) NOT NULL DEFAULT '',
  NombreAgenteNaviero VARCHAR(254) NOT NULL DEFAULT '',
  NumAutorizacionNaviero VARCHAR(20) NOT NULL DEFAULT '',
  NumViaje VARCHAR(50) NOT NULL DEFAULT '',
  NumConocimientoEmbarque VARCHAR(50) NOT NULL DEFAULT '',
  NumeroOMI VARCHAR(20) NOT NULL DEFAULT '',
  Matricula VARCHAR(30) NOT NULL DEFAULT '',
  AnioEmbarcacion INT NOT NULL DEFAULT 0,
  TipoEmbarcacion VARCHAR(10) NOT NULL DEFAULT '',
  NacionalidadEmbarcacion VARCHAR(10) NOT NULL DEFAULT '',
  NombreEmbarcacion VARCHAR(254) NOT NULL DEFAULT '',
  NumeroCertificadoITC VARCHAR(50) NOT NULL DEFAULT '',
  UnidadesArqueoBruto DECIMAL(18,6) NOT NULL DEFAULT 0,
  TipoCarga VARCHAR(10) NOT NULL DEFAULT '',
  Eslora DECIMAL(18,6) NOT NULL DEFAULT 0,
  Manga DECIMAL(18,6) NOT NULL DEFAULT 0,
  Calado DECIMAL(18,6) NOT NULL DEFAULT 0,
  UNIQUE KEY UX_CP_TransporteMaritimo_Operacion (OperacionId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS CP_ContenedorMaritimo (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  OperacionId INT NOT NULL,
  Linea INT NOT NULL,
  TipoContenedor VARCHAR(10) NOT NULL DEFAULT '',
  MatriculaContenedor VARCHAR(20) NOT NULL DEFAULT '',
  NumPrecinto VARCHAR(50) NOT NULL DEFAULT '',
  KEY IX_CP_ContenedorMaritimo_Operacion (OperacionId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS CP_TransporteAereo (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  OperacionId INT NOT NULL,
  PermisoSCT VARCHAR(10) NOT NULL DEFAULT '',
  NumPermisoSCT VARCHAR(50) NOT NULL DEFAULT '',
  MatriculaAeronave VARCHAR(20) NOT NULL DEFAULT '',
  NumPolizaSeguro VARCHAR(50) NOT NULL DEFAULT '',
  NombreAseguradora VARCHAR(254) NOT NULL DEFAULT '',
  NumeroGuia VARCHAR(50) NOT NULL DEFAULT '',
  LugarContrato VARCHAR(254) NOT NULL DEFAULT '',
  RFCTransportista VARCHAR(13) NOT NULL DEFAULT '',
  NombreTransportista VARCHAR(254) NOT NULL DEFAULT '',
  NumRegIdTribTransportista VARCHAR(40) NOT NULL DEFAULT '',
  ResidenciaFiscalTransportista VARCHAR(10) NOT NULL DEFAULT '',
  CodigoTransportista VARCHAR(10) NOT NULL DEFAULT '',
  RFCEmbarcador VARCHAR(13) NOT NULL DEFAULT '',
  NombreEmbarcador VARCHAR(254) NOT NULL DEFAULT '',
  NumRegIdTribEmbarcador VARCHAR(40) NOT NULL DEFAULT '',
  ResidenciaFiscalEmbarcador VARCHAR(10) NOT NULL DEFAULT '',
  UNIQUE KEY UX_CP_TransporteAereo_Operacion (OperacionId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS CP_TransporteFerroviario (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  OperacionId INT NOT NULL,
  TipoDeServicio VARCHAR(10) NOT NULL DEFAULT '',
  NumPolizaSeguro VARCHAR(50) NOT NULL DEFAULT '',
  NombreAseguradora VARCHAR(254) NOT NULL DEFAULT '',
  Concesionario VARCHAR(13) NOT NULL DEFAULT '',
  UNIQUE KEY UX_CP_TransporteFerroviario_Operacion (OperacionId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS CP_DerechoDePaso (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  OperacionId INT NOT NULL,
  Linea INT NOT NULL,
  TipoDerechoDePaso VARCHAR(10) NOT NULL DEFAULT '',
  KilometrajePagado DECIMAL(18,6) NOT NULL DEFAULT 0,
  KEY IX_CP_DerechoDePaso_Operacion (OperacionId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS CP_Carro (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  OperacionId INT NOT NULL,
  Linea INT NOT NULL,
  TipoCarro VARCHAR(10) NOT NULL DEFAULT '',
  MatriculaCarro VARCHAR(20) NOT NULL DEFAULT '',
  GuiaCarro VARCHAR(20) NOT NULL DEFAULT '',
  ToneladasNetasCarro DECIMAL(18,6) NOT NULL DEFAULT 0,
  KEY IX_CP_Carro_Operacion (OperacionId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS CP_CarroContenedor (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  OperacionId INT NOT NULL,
  CarroLinea INT NOT NULL,
  Linea INT NOT NULL,
  TipoContenedor VARCHAR(10) NOT NULL DEFAULT '',
  PesoContenedorVacio DECIMAL(18,6) NOT NULL DEFAULT 0,
  PesoNetoMercancia DECIMAL(18,6) NOT NULL DEFAULT 0,
  KEY IX_CP_CarroContenedor_Operacion (OperacionId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- The four figure lists (operators, owners, lessees, notified) share one shape; TipoFigura is
-- the eFiguraTransporte value (the SAT c_FiguraTransporte key: 1 .. 4).
CREATE TABLE IF NOT EXISTS CP_FiguraTransporte (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  OperacionId INT NOT NULL,
  TipoFigura INT NOT NULL,
  Linea INT NOT NULL,
  Extranjero TINYINT NOT NULL DEFAULT 0,
  RFC VARCHAR(13) NOT NULL DEFAULT '',
  Nombre VARCHAR(254) NOT NULL DEFAULT '',
  NumRegIdTrib VARCHAR(40) NOT NULL DEFAULT '',
  ResidenciaFiscal VARCHAR(10) NOT NULL DEFAULT '',
  NumLicencia VARCHAR(20) NOT NULL DEFAULT '',
  TieneDomicilio TINYINT NOT NULL DEFAULT 0,
  Calle VARCHAR(100) NOT NULL DEFAULT '',
  NumeroExterior VARCHAR(55) NOT NULL DEFAULT '',
  NumeroInterior VARCHAR(55) NOT NULL DEFAULT '',
  Colonia VARCHAR(100) NOT NULL DEFAULT '',
  Localidad VARCHAR(100) NOT NULL DEFAULT '',
  Referencia VARCHAR(250) NOT NULL DEFAULT '',
  Municipio VARCHAR(100) NOT NULL DEFAULT '',
  Estado VARCHAR(100) NOT NULL DEFAULT '',
  Pais VARCHAR(100) NOT NULL DEFAULT '',
  CodigoPostal VARCHAR(12) NOT NULL DEFAULT '',
  KEY IX_CP_FiguraTransporte_Operacion (OperacionId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
