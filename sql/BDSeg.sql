-- Base de datos de seguridad (BDSeg): el vector de años, 4 caracteres por sistema.
CREATE SCHEMA dbo;
SET search_path = dbo;

CREATE TABLE SegAnos (
    SegAnos_VectorAnos varchar(40));
INSERT INTO SegAnos VALUES (REPEAT(TO_CHAR(CURRENT_DATE, 'YYYY'), 10));
