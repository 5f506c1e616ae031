-- Configuration rows that the library looks up by code.
INSERT INTO gruposenumeraciones (idGrupoEnumeracion, Grupo, Descripcion, Oculto) VALUES
 (1, 'TIPP', 'Tipos de pago', 0),
 (2, 'CABA', 'Causas de baja', 0),
 (3, 'TIPLIQ', 'Tipos de liquidación de compañía', 0),
 (4, 'TIPLIQAG', 'Tipos de liquidación de agente', 0),
 (5, 'TRC', 'Tipos de recibo', 0),
 (6, 'DUR', 'Duraciones', 0),
 (7, 'TIPDIR', 'Tipos de dirección', 0),
 (8, 'TIPFIC', 'Tipos de fichero', 0),
 (9, 'DOCRAM', 'Documentos por ramo', 0),
 (10, 'CONF', 'Configuración', 1);

INSERT INTO enumeraciones (Codigo, Descripcion, idGrupoEnumeracion, ValorAlfabetico1) VALUES
 ('TIPP.CIA', 'Cobro por la compañía', 1, NULL),
 ('TIPP.FAE', 'Fraccionado por la compañía', 1, NULL),
 ('TIPP.BA', 'Banco', 1, NULL),
 ('TIPP.CO', 'Correduría', 1, NULL),
 ('TIPP.PE', 'Pago electrónico', 1, NULL),
 ('CABA.PGO', 'Impago', 2, NULL),
 ('CABA.SUPL', 'Suplemento', 2, NULL),
 ('CABA.SUST', 'Sustitución', 2, NULL),
 ('CABA.FP', 'Cambio de forma de pago', 2, NULL),
 ('CABA.DES', 'Descobro', 2, NULL),
 ('TIPLIQ.LIQUIDACION', 'Liquidación', 3, NULL),
 ('TIPLIQ.DESCOBRO', 'Descobro', 3, NULL),
 ('TIPLIQ.DEVUELTO', 'Devuelto', 3, NULL),
 ('TIPLIQ.PGDO.CIA', 'Pagado en compañía', 3, NULL),
 ('TIPLIQAG.LIQUIDACION', 'Liquidación', 4, NULL),
 ('TRC.EX', 'Extorno', 5, NULL),
 ('TRC.CX', 'Cartera', 5, NULL),
 ('DUR.U', 'Única', 6, NULL),
 ('TIPDIR.CORREO', 'Dirección de correo', 7, NULL),
 ('TIPFIC.ADJCOR', 'Adjunto de correo', 8, NULL),
 ('DOCRAM.MDTO', 'Mandato SEPA', 9, NULL),
 ('CONF.CGIEJEMAC', 'Servidor CGI de Ejemac', 10, 'http://127.0.0.1:8090/cgi-bin/ejemac');

-- Invoice issuer configuration (group CONF): each row applies from its Fecha1 on.
-- ValorNumerico4 > 0 selects the production QR service; ValorAlfabetico4 prefixes the
-- invoice number sent to the test service.
INSERT INTO enumeraciones (Codigo, Descripcion, idGrupoEnumeracion, Fecha1, ValorNumerico4, ValorAlfabetico4) VALUES
 ('CONF.EMISOR', 'Emisor de facturas: servicio de pruebas', 10, '2025-01-01', 0, 'PRUEBAS-'),
 ('CONF.EMISOR', 'Emisor de facturas: servicio de producción', 10, '2026-01-01', 1, NULL);

INSERT INTO cuentascorreo (Codigo, Remitente, CuentaCorreo, `SSL`, Deshabilitada) VALUES
 ('SEG.GENERALES', 'Seguros Generales', 'seguros@localhost', 0, 0);

-- The company of the years that ejercicioscontables.AbreEjercicio opens (it leaves idEmpresa at 0).
SET SESSION sql_mode = CONCAT(@@sql_mode, ',NO_AUTO_VALUE_ON_ZERO');
INSERT INTO empresascontables (idEmpresaContable, RazonSocial) VALUES (0, 'EMPRESA');
