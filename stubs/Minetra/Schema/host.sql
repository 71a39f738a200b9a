-- Schema of the host framework stand-in (stubs/Minetra): the eBook engine's registry (books,
-- filters, subsets, integrators, database connections) and the master tables (books) that the
-- Carta Porte module reads. Applied by the table check (AssemblyCheckBusiness); harmless twice.

CREATE TABLE IF NOT EXISTS eBook_Books (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Name VARCHAR(100) NOT NULL,
  Description VARCHAR(200) NULL,
  HeaderTableName VARCHAR(100) NOT NULL,
  KeyField VARCHAR(64) NOT NULL DEFAULT 'Id',
  AssemblyName VARCHAR(100) NULL,
  UNIQUE KEY UX_eBook_Books_Name (Name)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- A filter is a condition over a book's header table, written as a DataView row filter.
CREATE TABLE IF NOT EXISTS eBook_Filters (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Description VARCHAR(200) NOT NULL,
  BookName VARCHAR(100) NOT NULL,
  FilterCondition TEXT NULL,
  UNIQUE KEY UX_eBook_Filters_Description (Description)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS eBook_FilterDetails (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  FilterId INT NOT NULL,
  VariableName VARCHAR(50) NULL,
  Concatena VARCHAR(5) NULL,
  FieldName VARCHAR(100) NULL,
  FieldDescription VARCHAR(200) NULL,
  FieldBookType VARCHAR(30) NULL,
  SectionType VARCHAR(5) NULL,
  Operator VARCHAR(10) NULL,
  DefValue VARCHAR(200) NULL,
  KEY IX_eBook_FilterDetails_FilterId (FilterId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- A subset is a window over a book's records, optionally narrowed by a filter.
CREATE TABLE IF NOT EXISTS eBook_Subsets (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  SubsetKey VARCHAR(100) NOT NULL,
  Description VARCHAR(200) NULL,
  BookId INT NOT NULL,
  FilterId INT NULL,
  UNIQUE KEY UX_eBook_Subsets_Key (SubsetKey)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- An integrator is a capture screen: a header book plus detail books related by a column.
CREATE TABLE IF NOT EXISTS eBook_IntegratorConfig (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  IntegratorKey VARCHAR(100) NOT NULL,
  Description VARCHAR(200) NULL,
  BookId INT NOT NULL,
  SubsetId INT NULL,
  UNIQUE KEY UX_eBook_IntegratorConfig_Key (IntegratorKey)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS eBook_IntegratorDetails (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  IntegratorId INT NOT NULL,
  BookId INT NOT NULL,
  RelationField VARCHAR(64) NOT NULL,
  Caption VARCHAR(100) NULL,
  Position INT NOT NULL DEFAULT 0,
  KEY IX_eBook_IntegratorDetails_IntegratorId (IntegratorId)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- Connections to other databases, one per program and section (interface screens).
CREATE TABLE IF NOT EXISTS eBook_DatabaseConnections (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  ProgramName VARCHAR(100) NOT NULL,
  ProgramSectionName VARCHAR(100) NOT NULL,
  DatabaseType INT NOT NULL DEFAULT 0,
  Server VARCHAR(200) NULL,
  DatabaseName VARCHAR(100) NULL,
  UserName VARCHAR(100) NULL,
  Password VARCHAR(200) NULL,
  UNIQUE KEY UX_eBook_DatabaseConnections (ProgramName, ProgramSectionName)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- Master books read by the module (columns as the module's lookups read them).
CREATE TABLE IF NOT EXISTS eClient (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  RFC VARCHAR(13) NOT NULL,
  RazonSocial VARCHAR(254) NULL,
  NombreComercial VARCHAR(254) NULL,
  Email VARCHAR(254) NULL,
  UsoCFDI VARCHAR(5) NULL,
  NumRegIdTrib VARCHAR(40) NULL,
  ResidenciaFiscal VARCHAR(3) NULL,
  Pais VARCHAR(3) NULL,
  CodigoPostal VARCHAR(12) NULL,
  Estado VARCHAR(30) NULL,
  Municipio VARCHAR(120) NULL,
  Localidad VARCHAR(120) NULL,
  Colonia VARCHAR(120) NULL,
  Calle VARCHAR(100) NULL,
  NoExterior VARCHAR(55) NULL,
  NoInterior VARCHAR(55) NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS eFact_Sucursales (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  RFC VARCHAR(13) NULL,
  Nombre VARCHAR(254) NOT NULL,
  LugarExpedicion VARCHAR(12) NULL,
  Pais VARCHAR(3) NULL,
  CodigoPostal VARCHAR(12) NULL,
  Estado VARCHAR(30) NULL,
  Municipio VARCHAR(120) NULL,
  Localidad VARCHAR(120) NULL,
  Colonia VARCHAR(120) NULL,
  Calle VARCHAR(100) NULL,
  NoExterior VARCHAR(55) NULL,
  NoInterior VARCHAR(55) NULL,
  Referencia VARCHAR(250) NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- Series a user may issue with (the e-invoicing satellite reads it).
CREATE TABLE IF NOT EXISTS eFact_UserSerie (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Serie VARCHAR(25) NOT NULL,
  AsignadoAUsuario VARCHAR(100) NOT NULL,
  UNIQUE KEY UX_eFact_UserSerie (Serie, AsignadoAUsuario)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS eProduct (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Clave VARCHAR(100) NOT NULL,
  Descripcion VARCHAR(1000) NULL,
  ClaveProdServ VARCHAR(8) NULL,
  ClaveUnidad VARCHAR(3) NULL,
  Medida VARCHAR(20) NULL,
  ValorUnitario DECIMAL(18,6) NULL,
  Descuento DECIMAL(18,6) NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS eUbicaciones (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  IDUbicacion VARCHAR(8) NOT NULL,
  RFC VARCHAR(13) NULL,
  Nombre VARCHAR(254) NULL,
  NumRegIdTrib VARCHAR(40) NULL,
  ResidenciaFiscal VARCHAR(3) NULL,
  NumEstacion VARCHAR(60) NULL,
  NombreEstacion VARCHAR(50) NULL,
  TipoEstacion VARCHAR(2) NULL,
  Pais VARCHAR(3) NULL,
  CodigoPostal VARCHAR(12) NULL,
  Estado VARCHAR(30) NULL,
  Municipio VARCHAR(120) NULL,
  Localidad VARCHAR(120) NULL,
  Colonia VARCHAR(120) NULL,
  Calle VARCHAR(100) NULL,
  NumeroExterior VARCHAR(55) NULL,
  NumeroInterior VARCHAR(55) NULL,
  Referencia VARCHAR(250) NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS eOperadores (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  RFC VARCHAR(13) NOT NULL,
  Nombre VARCHAR(254) NULL,
  NumLicencia VARCHAR(16) NULL,
  NumRegIdTrib VARCHAR(40) NULL,
  ResidenciaFiscal VARCHAR(3) NULL,
  Pais VARCHAR(3) NULL,
  CodigoPostal VARCHAR(12) NULL,
  Estado VARCHAR(30) NULL,
  Municipio VARCHAR(120) NULL,
  Localidad VARCHAR(120) NULL,
  Colonia VARCHAR(120) NULL,
  Calle VARCHAR(100) NULL,
  NumeroExterior VARCHAR(55) NULL,
  NumeroInterior VARCHAR(55) NULL,
  Referencia VARCHAR(250) NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS ePropietarios LIKE eOperadores;
CREATE TABLE IF NOT EXISTS eArrendatarios LIKE eOperadores;
CREATE TABLE IF NOT EXISTS eNotificados LIKE eOperadores;

CREATE TABLE IF NOT EXISTS eAutoTransporteFederal (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Clave VARCHAR(50) NOT NULL,
  PermisoSCT VARCHAR(10) NULL,
  NumPermisoSCT VARCHAR(50) NULL,
  NumPolizaSeguro VARCHAR(30) NULL,
  NombreAseguradora VARCHAR(50) NULL,
  ConfigVehicular VARCHAR(10) NULL,
  PlacaVM VARCHAR(10) NULL,
  AnioModeloVM INT NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS eMercancias (
  Id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  BienesTransp VARCHAR(8) NOT NULL,
  Descripcion VARCHAR(1000) NULL,
  ClaveUnidad VARCHAR(3) NULL,
  Unidad VARCHAR(20) NULL,
  MaterialPeligroso VARCHAR(2) NULL,
  CveMaterialPeligroso VARCHAR(4) NULL,
  Embalaje VARCHAR(4) NULL,
  PesoEnKg DECIMAL(18,3) NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- The books. eFact_CompanyInfo's table belongs to the e-invoicing satellite (efact.sql).
INSERT IGNORE INTO eBook_Books (Name, Description, HeaderTableName) VALUES
  ('eClient', 'Clientes', 'eClient'),
  ('eProduct', 'Productos', 'eProduct'),
  ('eUbicaciones', 'Ubicaciones', 'eUbicaciones'),
  ('eOperadores', 'Operadores', 'eOperadores'),
  ('ePropietarios', 'Propietarios', 'ePropietarios'),
  ('eArrendatarios', 'Arrendatarios', 'eArrendatarios'),
  ('eNotificados', 'Notificados', 'eNotificados'),
  ('eAutoTransporteFederal', 'Autotransporte federal', 'eAutoTransporteFederal'),
  ('eMercancias', 'Mercancías', 'eMercancias'),
  ('eFact_Sucursales', 'Sucursales', 'eFact_Sucursales'),
  ('eFact_UserSerie', 'Series por usuario', 'eFact_UserSerie'),
  ('eFact_CompanyInfo', 'Datos de la empresa', 'eFact_CompanyInfo');

INSERT IGNORE INTO eBook_Subsets (SubsetKey, Description, BookId)
  SELECT s.SubsetKey, s.Description, b.Id FROM (
    SELECT 'Subset_Operadores' AS SubsetKey, 'Operadores' AS Description, 'eOperadores' AS BookName
    UNION ALL SELECT 'Subset_Propietarios', 'Propietarios', 'ePropietarios'
    UNION ALL SELECT 'Subset_Arrendatarios', 'Arrendatarios', 'eArrendatarios'
    UNION ALL SELECT 'Subset_Notificados', 'Notificados', 'eNotificados'
    UNION ALL SELECT 'Subset_Ubicaciones', 'Ubicaciones', 'eUbicaciones'
    UNION ALL SELECT 'eSubconjuntoClientes', 'Clientes', 'eClient'
    UNION ALL SELECT 'Subset_Sucursales', 'Sucursales', 'eFact_Sucursales'
    UNION ALL SELECT 'Subset_Productos', 'Productos', 'eProduct'
    UNION ALL SELECT 'Subset_AutotransportesFederal', 'Autotransportes federales', 'eAutoTransporteFederal'
    UNION ALL SELECT 'Subset_Mercancias', 'Mercancías', 'eMercancias'
  ) s JOIN eBook_Books b ON b.Name = s.BookName;
