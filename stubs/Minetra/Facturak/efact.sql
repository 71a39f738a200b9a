-- Stand-in for the host's e-invoicing satellite (Facturak) tables: company, general configuration,
-- voucher types (seeded), series, certificates, the SAT certificate list, folio purchases, operations
-- (pre-invoices) and their lines, and the book of the operations. Applied after host.sql (the eBook
-- registry and the user series eFact_UserSerie live there). Harmless to apply twice.

CREATE TABLE IF NOT EXISTS eFact_CompanyInfo (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Rfc VARCHAR(13) NOT NULL DEFAULT '',
  RazonSocial VARCHAR(254) NOT NULL DEFAULT '',
  Telefono VARCHAR(50) NOT NULL DEFAULT '',
  Calle VARCHAR(100) NOT NULL DEFAULT '',
  NoExterior VARCHAR(55) NOT NULL DEFAULT '',
  NoInterior VARCHAR(55) NOT NULL DEFAULT '',
  Referencia VARCHAR(250) NOT NULL DEFAULT '',
  Colonia VARCHAR(100) NOT NULL DEFAULT '',
  Localidad VARCHAR(100) NOT NULL DEFAULT '',
  Municipio VARCHAR(100) NOT NULL DEFAULT '',
  Estado VARCHAR(100) NOT NULL DEFAULT '',
  Pais VARCHAR(100) NOT NULL DEFAULT '',
  CodigoPostal VARCHAR(10) NOT NULL DEFAULT ''
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS eFact_GeneralConfig (
  NUM_DOC INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  CFDVersion INT NOT NULL DEFAULT 0,
  RegimenFiscal VARCHAR(10) NOT NULL DEFAULT '',
  EnProduccion TINYINT NOT NULL DEFAULT 0,
  PSECFDI INT NOT NULL DEFAULT 7
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS eFact_TipoComprobante (
  NUM_DOC INT NOT NULL PRIMARY KEY,
  TypeDescription VARCHAR(100) NOT NULL,
  TipoOperacion INT NOT NULL DEFAULT 0,
  TipoCfd INT NOT NULL DEFAULT 0
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

INSERT IGNORE INTO eFact_TipoComprobante (NUM_DOC, TypeDescription, TipoOperacion, TipoCfd) VALUES
  (1, 'Factura (Ingreso)', 1, 0),
  (5, 'Carta Porte (Traslado)', 2, 1);

CREATE TABLE IF NOT EXISTS eFact_Series (
  NUM_DOC INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Series VARCHAR(25) NOT NULL,
  OperationType INT NOT NULL,
  BookId INT NOT NULL DEFAULT 0,
  NextFolio INT NOT NULL DEFAULT 1,
  Active TINYINT NOT NULL DEFAULT 1,
  ApprovalYear INT NOT NULL DEFAULT 0,
  ApprovalNumber VARCHAR(25) NOT NULL DEFAULT '',
  FirstFolio INT NOT NULL DEFAULT 1,
  LastFolio INT NOT NULL DEFAULT 0,
  UNIQUE KEY UX_eFact_Series_Series (Series)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS eFact_Certificados (
  NUM_DOC INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  SerialNumber VARCHAR(40) NOT NULL,
  Rfc VARCHAR(13) NOT NULL DEFAULT '',
  ValidFrom DATETIME NOT NULL,
  ValidTo DATETIME NOT NULL,
  Active TINYINT NOT NULL DEFAULT 1,
  Certificate LONGBLOB NULL,
  PrivateKey LONGBLOB NULL,
  KeyPassword VARCHAR(100) NOT NULL DEFAULT '',
  UNIQUE KEY UX_eFact_Certificados_Serial (SerialNumber)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS eFact_SatCertificados (
  SerialNumber VARCHAR(40) NOT NULL,
  ValidFrom DATETIME NOT NULL,
  ValidTo DATETIME NOT NULL,
  Rfc VARCHAR(13) NOT NULL,
  Estado VARCHAR(5) NOT NULL,
  KEY IX_eFact_SatCertificados_Serial (SerialNumber),
  KEY IX_eFact_SatCertificados_Rfc (Rfc)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS eFact_FoliosCompra (
  NUM_DOC INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  FechaCompra DATETIME NOT NULL,
  Cantidad INT NOT NULL,
  SerialKeyDET VARCHAR(100) NOT NULL DEFAULT ''
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS eFact_Operacion (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  BookId INT NOT NULL DEFAULT 0,
  SerieId INT NOT NULL DEFAULT 0,
  Serie VARCHAR(25) NOT NULL DEFAULT '',
  OperationType INT NOT NULL DEFAULT 0,
  IsDraft TINYINT NOT NULL DEFAULT 1,
  FechaCreacion DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  ExpNombre VARCHAR(100) NOT NULL DEFAULT '',
  ExpLugarExpedicion VARCHAR(10) NOT NULL DEFAULT '',
  ExpCalle VARCHAR(100) NOT NULL DEFAULT '',
  ExpNoExterior VARCHAR(55) NOT NULL DEFAULT '',
  ExpNoInterior VARCHAR(55) NOT NULL DEFAULT '',
  ExpReferencia VARCHAR(250) NOT NULL DEFAULT '',
  ExpColonia VARCHAR(100) NOT NULL DEFAULT '',
  ExpLocalidad VARCHAR(100) NOT NULL DEFAULT '',
  ExpMunicipio VARCHAR(100) NOT NULL DEFAULT '',
  ExpEstado VARCHAR(100) NOT NULL DEFAULT '',
  ExpPais VARCHAR(100) NOT NULL DEFAULT '',
  ExpCodigoPostal VARCHAR(10) NOT NULL DEFAULT '',
  RecRfc VARCHAR(13) NOT NULL DEFAULT '',
  RecNombreComercial VARCHAR(254) NOT NULL DEFAULT '',
  RecRazonSocial VARCHAR(254) NOT NULL DEFAULT '',
  RecEmail VARCHAR(254) NOT NULL DEFAULT '',
  RecResidenciaFiscal VARCHAR(10) NOT NULL DEFAULT '',
  RecNumRegIdTrib VARCHAR(40) NOT NULL DEFAULT '',
  RecCalle VARCHAR(100) NOT NULL DEFAULT '',
  RecNoExterior VARCHAR(55) NOT NULL DEFAULT '',
  RecNoInterior VARCHAR(55) NOT NULL DEFAULT '',
  RecReferencia VARCHAR(250) NOT NULL DEFAULT '',
  RecColonia VARCHAR(100) NOT NULL DEFAULT '',
  RecLocalidad VARCHAR(100) NOT NULL DEFAULT '',
  RecMunicipio VARCHAR(100) NOT NULL DEFAULT '',
  RecEstado VARCHAR(100) NOT NULL DEFAULT '',
  RecPais VARCHAR(100) NOT NULL DEFAULT '',
  RecCodigoPostal VARCHAR(10) NOT NULL DEFAULT '',
  UsoCFDI VARCHAR(10) NOT NULL DEFAULT '',
  CondicionesPago VARCHAR(254) NOT NULL DEFAULT '',
  MetodoPago VARCHAR(10) NOT NULL DEFAULT '',
  FormaPago VARCHAR(10) NOT NULL DEFAULT '',
  Moneda VARCHAR(10) NOT NULL DEFAULT '',
  NumeroOrden VARCHAR(50) NOT NULL DEFAULT '',
  Subtotal DECIMAL(18,6) NOT NULL DEFAULT 0,
  DescuentoImporte DECIMAL(18,6) NOT NULL DEFAULT 0,
  TotalIva DECIMAL(18,6) NOT NULL DEFAULT 0,
  TotalImporte DECIMAL(18,6) NOT NULL DEFAULT 0,
  GranTotal DECIMAL(18,6) NOT NULL DEFAULT 0,
  Folio INT NULL,
  UUID VARCHAR(36) NULL,
  FechaTimbrado DATETIME NULL,
  NoCertificado VARCHAR(40) NULL,
  KEY IX_eFact_Operacion_Serie (SerieId),
  KEY IX_eFact_Operacion_Book (BookId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS eFact_OperacionDetalle (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  OperacionId INT NOT NULL,
  Linea INT NOT NULL,
  Identificacion VARCHAR(100) NOT NULL DEFAULT '',
  ClaveProdServ VARCHAR(10) NOT NULL DEFAULT '',
  Descripcion VARCHAR(1000) NOT NULL DEFAULT '',
  ClaveUnidad VARCHAR(10) NOT NULL DEFAULT '',
  Unidades VARCHAR(50) NOT NULL DEFAULT '',
  Cantidad DECIMAL(18,6) NOT NULL DEFAULT 0,
  ValorUnitario DECIMAL(18,6) NOT NULL DEFAULT 0,
  DescuentoImporte DECIMAL(18,6) NOT NULL DEFAULT 0,
  IvaPorciento DECIMAL(18,6) NOT NULL DEFAULT 0,
  IvaImporte DECIMAL(18,6) NOT NULL DEFAULT 0,
  Importe DECIMAL(18,6) NOT NULL DEFAULT 0,
  KEY IX_eFact_OperacionDetalle_Operacion (OperacionId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- The host's filters over the operations book name the document number NUM_DOC and the issued
-- mark isGenerated (the captures' FILTER_PREFACTURAS_<SERIE>); the database computes both.
ALTER TABLE eFact_Operacion ADD COLUMN IF NOT EXISTS NUM_DOC INT AS (Id) VIRTUAL;
ALTER TABLE eFact_Operacion ADD COLUMN IF NOT EXISTS isGenerated TINYINT AS (UUID IS NOT NULL) VIRTUAL;

-- The book of the operations, which a series names as its BookId.
INSERT IGNORE INTO eBook_Books (Name, Description, HeaderTableName, KeyField) VALUES
  ('eFact_Operacion', 'Operaciones (prefacturas)', 'eFact_Operacion', 'Id');
