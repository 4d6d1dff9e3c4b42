-- Tables of the updater's database (SQLite stands in for Oracle here).
-- version: the published version of the package, as yyyyMMddHHmm.
CREATE TABLE IF NOT EXISTS version (FECHAPROPUESTAS INTEGER);
-- logupdater: one row for each update or repair event (escribelog).
CREATE TABLE IF NOT EXISTS logupdater (ip VARCHAR(200), mac VARCHAR(50), equipo VARCHAR(100), evento VARCHAR(500));
