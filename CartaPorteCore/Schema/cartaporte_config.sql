-- Carta Porte module: configuration tables (applied by the table check CHK / CHKAUTO and the
-- README's database step; harmless to apply twice). The SAT catalogs' help tables are created by
-- the catalog download (CPAI), one table per catalog.

-- Which capture (host integrator) each invoice series uses (CPAU writes it, CPAF reads it).
CREATE TABLE IF NOT EXISTS cartaporte_relacion_serie_integrador (
    Serie VARCHAR(50) NOT NULL PRIMARY KEY,
    ClaveIntegrador VARCHAR(100) NOT NULL,
    FechaModificacion DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP ON UPDATE CURRENT_TIMESTAMP
) DEFAULT CHARSET=utf8mb4;

-- Interface configuration (CPAV): one row per setting of CLS_ConfiguracionInfo.
CREATE TABLE IF NOT EXISTS cartaporte_configuracion_interfase (
    Clave VARCHAR(64) NOT NULL PRIMARY KEY,
    Valor TEXT NULL
) DEFAULT CHARSET=utf8mb4;
