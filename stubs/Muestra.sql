-- Datos de muestra como los escribe el punto de venta (no es parte del programa): catálogos,
-- conceptos (CerCer), movimientos (CerCdx) de cuatro certificados en varios meses y días
-- registrados (CerLoc_Vec) de una localización. Se carga con el comando que indica el README.
DELETE FROM CerCdx;
DELETE FROM CerCdxRec;
DELETE FROM CerCer;
DELETE FROM CerClientes;
DELETE FROM CerCiudad;
DELETE FROM CerEstado;
DELETE FROM CerGrupo;
DELETE FROM CerLoc;
DELETE FROM CerSeguridad;
INSERT INTO CerEstado VALUES ('001', 'Sonora');
INSERT INTO CerEstado VALUES ('002', 'Jalisco');
INSERT INTO CerCiudad VALUES ('001', 'Hermosillo', '001');
INSERT INTO CerCiudad VALUES ('002', 'Guadalajara', '002');
INSERT INTO CerGrupo VALUES ('A01', 'Ejecutivos');
INSERT INTO CerGrupo VALUES ('B01', 'Familias');
INSERT INTO CerLoc VALUES ('001', 'Sierra Centro', '(local)', '1', '000011000000000000000000000000000000000000001000000000000000001000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000010000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000010000000', '1');
INSERT INTO CerLoc VALUES ('002', 'Sierra Norte', 'norte.sierra.local', '0', '000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000', '1');
INSERT INTO CerCer VALUES ('D', 'Depósito');
INSERT INTO CerCer VALUES ('C', 'Consumo');
INSERT INTO CerClientes VALUES ('1001', 'Ana López', 'Reforma 10', 'Centro', '83000', '001', '6621000001', '', 'ana@correo.mx', '1', '1', '1980-03-15', '2020-01-10', 'A01', '1', '1', 100, '1');
INSERT INTO CerClientes VALUES ('1002', 'Bruno Díaz', 'Juárez 22', 'Norte', '83100', '001', '6621000002', '', 'bruno@correo.mx', '0', '0', '1995-07-04', '2022-05-20', 'B01', '1', '0', 0, '1');
INSERT INTO CerClientes VALUES ('1003', 'Carla Ruiz', 'Hidalgo 5', 'Americana', '44100', '002', '3331000003', '', 'carla@correo.mx', '1', '2', '1960-11-30', '2023-09-01', 'A01', '1', '1', 50, '1');
INSERT INTO CerClientes VALUES ('1004', 'David Soto', 'Colón 8', 'Oblatos', '44700', '002', '3331000004', '', 'david@correo.mx', '0', '1', '2001-01-02', '2024-02-11', 'B01', '1', '1', 0, '1');
INSERT INTO CerCdx (CerCdx_Cer, CerCdx_VC, CerCdx_Fecha, CerCdx_Vta, CerCdx_Imp, CerCdx_Cta, CerCdx_Fol, CerCdx_Fec, CerCdx_Hra, CerCdx_Hrc, CerCdx_Pos, CerCdx_Loc, CerCdx_Not, CerCdx_Per, CerCdx_Num, CerCdx_Nom, CerCdx_Cla, CerCdx_Caj, CerCdx_Lcc) VALUES
('1001', 'D', '2026-01-05', 0, 500, '101', '1', '05/01/2026', '10:00', '10:05', '1', '001', '1', '2', '7', 'Mesero Uno', '1', '1', 'Sierra Centro'),
('1001', 'C', '2026-01-06', 120.50, 0, '101', '2', '06/01/2026', '14:00', '15:10', '1', '001', '2', '2', '7', 'Mesero Uno', '1', '1', 'Sierra Centro'),
('1001', 'C', '2026-03-01', 80, 0, '101', '3', '01/03/2026', '20:00', '21:30', '1', '001', '3', '4', '8', 'Mesero Dos', '1', '1', 'Sierra Centro'),
('1002', 'D', '2026-02-14', 0, 300, '102', '4', '14/02/2026', '09:00', '09:02', '2', '002', '4', '1', '8', 'Mesero Dos', '1', '2', 'Sierra Norte'),
('1002', 'C', '2026-02-14', 200, 0, '102', '5', '14/02/2026', '13:00', '14:00', '2', '002', '5', '3', '8', 'Mesero Dos', '1', '2', 'Sierra Norte'),
('1003', 'D', '2026-06-15', 0, 1000, '103', '6', '15/06/2026', '11:00', '11:01', '1', '001', '6', '1', '7', 'Mesero Uno', '1', '1', 'Sierra Centro'),
('1003', 'C', '2026-06-15', 250.25, 0, '103', '7', '15/06/2026', '19:00', '20:30', '1', '001', '7', '6', '7', 'Mesero Uno', '1', '1', 'Sierra Centro'),
('1003', 'C', '2026-12-24', 99.75, 0, '103', '8', '24/12/2026', '21:00', '22:00', '1', '001', '8', '2', '8', 'Mesero Dos', '1', '1', 'Sierra Centro');
