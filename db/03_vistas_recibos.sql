SET NAMES utf8mb4;

-- Recibo con su póliza, compañía, ramo, tomador, agente, subagente, descripciones y fechas de liquidación.
CREATE OR REPLACE VIEW vf_recibosextendidos AS SELECT r.*, p.idCompania, c.Nombre AS Compania, c.Codigo AS CodigoCia, c.PlazoRetornoComision,
 p.idRamo, ra.Descripcion AS Ramo, fa.Descripcion AS FamiliaRamo,
 COALESCE(e.RazonSocial, NULLIF(CONCAT_WS(' ', e.Nombre, e.Apellidos), '')) AS Tomador, e.CIF AS CIFTomador,
 COALESCE(ep.Telefono1, e.Telefono1) AS Telefono1Tomador, COALESCE(ep.Telefono2, e.Telefono2) AS Telefono2Tomador,
 COALESCE(ep.Email, e.Email) AS EmailTomador, d.CodigoPostal AS CodigoPostalTomador, p.FechaMandato,
 e.CuentaContable AS CuentaContableTomador, p.Observaciones AS ObservacionesPoliza,
 cb.Descripcion AS CausaBaja, si.Descripcion AS Situacion, tr.Descripcion AS TipoRecibo, tp.Descripcion AS TipoPago,
 p.NumeroPoliza, p.NumeroSuplemento, p.BienesAsegurados, p.Matricula, p.Coberturas,
 a.Codigo AS CodigoAgente, a.Nombre AS Agente, a.IRPF AS IRPFAgente,
 (SELECT s.Nombre FROM subagentes s WHERE s.idAgente = sa.idAgente AND s.Codigo = CONCAT(LEFT(sa.Codigo, 2), '00') ORDER BY s.idSubagente LIMIT 1) AS SubAgenteSuperior,
 IFNULL(NULLIF(a.Oficina, ''), '-') AS Oficina, sa.Nombre AS SubAgente, sa.Codigo AS CodigoSubAgente,
 (SELECT MAX(la.Fecha) FROM liquidacionesagenterecibos lr JOIN liquidacionesagentes la ON la.idLiquidacionAgente = lr.idLiquidacionesAgente WHERE lr.idRecibo = r.idRecibo) AS FechaLiquidacionAgente,
 (SELECT MAX(lc.Fecha) FROM liquidacionescompaniasrecibos lr JOIN liquidacionescompanias lc ON lc.idLiquidacionCia = lr.idLiquidacionCia JOIN enumeraciones t ON t.idEnumeracion = lc.idTipoLiquidacion
   WHERE lr.idRecibo = r.idRecibo AND t.Codigo IN ('TIPLIQ.LIQUIDACION', 'TIPLIQ.PGDO.CIA')) AS FechaLiquidacionCia,
 (SELECT MAX(lc.Fecha) FROM liquidacionescompaniasrecibos lr JOIN liquidacionescompanias lc ON lc.idLiquidacionCia = lr.idLiquidacionCia JOIN enumeraciones t ON t.idEnumeracion = lc.idTipoLiquidacion
   WHERE lr.idRecibo = r.idRecibo AND t.Codigo = 'TIPLIQ.DESCOBRO') AS FechaDescobroCia,
 cd.Codigo AS CodigoCausaDevolucion, rm.Fecha AS FechaRemesa
FROM recibos r JOIN polizassg p ON p.idPoliza = r.idPoliza
 LEFT JOIN companias c ON c.idCompania = p.idCompania LEFT JOIN ramos ra ON ra.idRamo = p.idRamo LEFT JOIN enumeraciones fa ON fa.idEnumeracion = ra.idFamilia
 LEFT JOIN entidadespolizas ep ON ep.idEntidadPoliza = (SELECT MIN(x.idEntidadPoliza) FROM entidadespolizas x WHERE x.idPoliza = p.idPoliza AND x.EsTomador)
 LEFT JOIN entidades e ON e.idEntidad = ep.idEntidad LEFT JOIN direcciones d ON d.idDireccion = COALESCE(ep.idDireccion, e.idDireccionPrincipal)
 LEFT JOIN agentes a ON a.idAgente = r.idAgente LEFT JOIN subagentes sa ON sa.idSubagente = r.idSubagente
 LEFT JOIN enumeraciones cb ON cb.idEnumeracion = r.idCausaBaja LEFT JOIN enumeraciones si ON si.idEnumeracion = r.idSituacion
 LEFT JOIN enumeraciones tr ON tr.idEnumeracion = r.idTipo LEFT JOIN enumeraciones tp ON tp.idEnumeracion = r.idTipoPago
 LEFT JOIN enumeraciones cd ON cd.idEnumeracion = r.idCausaDevolucion LEFT JOIN remesas rm ON rm.idRemesa = r.idRemesa;

-- Recibos para la pantalla de búsqueda.
CREATE OR REPLACE VIEW vp_recibosextendidos AS SELECT * FROM vf_recibosextendidos;

-- Recibos liquidados a la compañía y dados de baja: candidatos a descobro.
CREATE OR REPLACE VIEW vf_recibosextendidos_dc AS SELECT * FROM vf_recibosextendidos WHERE FechaLiquidacionCia IS NOT NULL AND FechaBaja IS NOT NULL;

-- Recibos pendientes de liquidar al agente.
CREATE OR REPLACE VIEW vf_recibosextendidos_la AS SELECT * FROM vf_recibosextendidos WHERE FechaLiquidacionAgente IS NULL;

-- Recibos pendientes de liquidar con la compañía.
CREATE OR REPLACE VIEW vf_recibosextendidos_lc AS SELECT * FROM vf_recibosextendidos WHERE FechaLiquidacionCia IS NULL;

-- Recibos con el talón impreso.
CREATE OR REPLACE VIEW vf_recibosextendidos_ti AS SELECT * FROM vf_recibosextendidos WHERE FechaImpresionTalon IS NOT NULL;

-- Una fila por recibo y fecha de liquidación al agente.
CREATE OR REPLACE VIEW vp_liquidacionesagentesrecibos AS SELECT DISTINCT re.idRecibo, re.NumeroRecibo, re.TotalRecibo, re.CodigoRecibo, re.FechaBaja, re.FechaEfecto, re.FechaVencimiento,
 re.Tomador, re.CIFTomador, re.NumeroPoliza, re.Matricula, la.Fecha AS FechaLiquidacionAgente
FROM liquidacionesagenterecibos lr JOIN liquidacionesagentes la ON la.idLiquidacionAgente = lr.idLiquidacionesAgente JOIN vf_recibosextendidos re ON re.idRecibo = lr.idRecibo;

-- Una fila por recibo y fecha de liquidación (o pago en compañía) con la compañía.
CREATE OR REPLACE VIEW vp_liquidacionescompaniasrecibos AS SELECT DISTINCT re.idRecibo, re.NumeroRecibo, re.TotalRecibo, re.CodigoRecibo, re.FechaBaja, re.FechaEfecto, re.FechaVencimiento,
 re.Tomador, re.CIFTomador, re.NumeroPoliza, re.Matricula, lc.Fecha AS FechaLiquidacionCia
FROM liquidacionescompaniasrecibos lr JOIN liquidacionescompanias lc ON lc.idLiquidacionCia = lr.idLiquidacionCia JOIN enumeraciones t ON t.idEnumeracion = lc.idTipoLiquidacion
 JOIN vf_recibosextendidos re ON re.idRecibo = lr.idRecibo WHERE t.Codigo IN ('TIPLIQ.LIQUIDACION', 'TIPLIQ.PGDO.CIA');

-- Una fila por recibo y fecha de liquidación de devueltos con la compañía.
CREATE OR REPLACE VIEW vp_liquidacionescompaniasrecibos_devueltos AS SELECT DISTINCT re.idRecibo, re.NumeroRecibo, re.TotalRecibo, re.CodigoRecibo, re.FechaBaja, re.FechaEfecto, re.FechaVencimiento,
 re.Tomador, re.CIFTomador, re.NumeroPoliza, re.Matricula, lc.Fecha AS FechaLiquidacionDevueltoCia
FROM liquidacionescompaniasrecibos lr JOIN liquidacionescompanias lc ON lc.idLiquidacionCia = lr.idLiquidacionCia JOIN enumeraciones t ON t.idEnumeracion = lc.idTipoLiquidacion
 JOIN vf_recibosextendidos re ON re.idRecibo = lr.idRecibo WHERE t.Codigo = 'TIPLIQ.DEVUELTO';

-- Una fila de recibo por cada recibo y otra de anulación por cada recibo dado de baja, con los importes en su columna.
CREATE OR REPLACE VIEW vf_recibos_estadisticas AS SELECT re.idRecibo, re.CodigoRecibo, re.FechaEfecto, re.FechaVencimiento, re.FechaPago, re.FechaDevolucionBanco, re.FechaBaja, re.FechaFacturacion,
 re.TotalRecibo * k.EsRecibo AS TotalRecibo, re.ComisionReciboPrimaNeta * k.EsRecibo AS ComisionReciboPrimaNeta, re.TotalComision * k.EsRecibo AS TotalComision,
 re.ComisionAgente * k.EsRecibo AS ComisionAgente, re.ComisionSeltefenPrimaNeta * k.EsRecibo AS ComisionSeltefenPrimaNeta, re.ComisionPrevista * k.EsRecibo AS ComisionPrevista,
 re.SeltefenComisionTotal * k.EsRecibo AS SeltefenComisionTotal,
 re.TotalRecibo * k.EsAnulacion AS TotalReciboAnulado, re.ComisionReciboPrimaNeta * k.EsAnulacion AS ComisionReciboPrimaNetaAnulado, re.TotalComision * k.EsAnulacion AS TotalComisionAnulado,
 re.ComisionAgente * k.EsAnulacion AS ComisionAgenteAnulado, re.ComisionSeltefenPrimaNeta * k.EsAnulacion AS ComisionSeltefenPrimaNetaAnulado, re.ComisionPrevista * k.EsAnulacion AS ComisionPrevistaAnulado,
 re.SeltefenComisionTotal * k.EsAnulacion AS SeltefenComisionTotalAnulado, k.EsRecibo, k.EsAnulacion,
 re.Compania, re.CodigoCia, re.idRamo, re.Ramo, re.FamiliaRamo, re.Tomador, re.CIFTomador, re.Telefono1Tomador, re.Telefono2Tomador, re.EmailTomador, re.CausaBaja,
 re.idCausaBaja IN (SELECT idEnumeracion FROM enumeraciones WHERE Codigo IN ('CABA.SUPL', 'CABA.SUST')) AS CausaBajaOculta, re.TipoRecibo,
 IF(re.idTipo IN (SELECT idEnumeracion FROM enumeraciones WHERE Codigo = 'TRC.CX'), 'CARTERA', 'NUEVA PRODUCCION') AS TipoProduccion,
 re.NumeroPoliza, CONCAT_WS('/', re.Compania, re.NumeroPoliza) AS CiaNumeroPoliza, re.NumeroSuplemento, re.CodigoAgente, re.idAgente, re.Agente, re.SubAgenteSuperior,
 re.Oficina, re.SubAgente, re.CodigoSubAgente, re.CodigoCausaDevolucion
FROM vf_recibosextendidos re JOIN (SELECT 1 AS EsRecibo, 0 AS EsAnulacion UNION ALL SELECT 0, 1) k ON k.EsRecibo = 1 OR re.FechaBaja IS NOT NULL;

-- Recibos liquidados a la compañía con causa de baja descobro y sin liquidación de descobro.
CREATE OR REPLACE VIEW v_recibospendientesdescobro_2 AS SELECT DISTINCT lr.idRecibo
FROM liquidacionescompaniasrecibos lr JOIN liquidacionescompanias lc ON lc.idLiquidacionCia = lr.idLiquidacionCia JOIN enumeraciones t ON t.idEnumeracion = lc.idTipoLiquidacion
 JOIN recibos r ON r.idRecibo = lr.idRecibo JOIN enumeraciones cb ON cb.idEnumeracion = r.idCausaBaja
WHERE t.Codigo = 'TIPLIQ.LIQUIDACION' AND cb.Codigo = 'CABA.DES' AND lr.idRecibo NOT IN (SELECT idRecibo FROM vf_recibosextendidos WHERE FechaDescobroCia IS NOT NULL);

-- Código de cada recibo que lo tiene.
CREATE OR REPLACE VIEW v_codigosrecibos AS SELECT idRecibo, CodigoRecibo FROM recibos WHERE CodigoRecibo <> '';

-- Recibos activos (sin baja).
CREATE OR REPLACE VIEW v_act_recibos AS SELECT idRecibo FROM recibos WHERE FechaBaja IS NULL;

-- Recibos con liquidación de descobro de la compañía.
CREATE OR REPLACE VIEW v_descobro_cia AS SELECT idRecibo FROM vf_recibosextendidos WHERE FechaDescobroCia IS NOT NULL;

-- Recibos con liquidación de devuelto de la compañía.
CREATE OR REPLACE VIEW v_devolucion_cia AS SELECT DISTINCT idRecibo FROM vp_liquidacionescompaniasrecibos_devueltos;
