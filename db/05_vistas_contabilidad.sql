-- Views of accounts, entries and settlements (accounting side).
SET NAMES utf8mb4;
-- Monthly debit/credit posted to an account through ActualizaCuenta, added to its entries in vf_cuentas.
CREATE TABLE IF NOT EXISTS `saldosmensualescuentas` (
  `idCuenta` INT NOT NULL,
  `Mes` INT NOT NULL,
  `Debe` DOUBLE NOT NULL DEFAULT 0,
  `Haber` DOUBLE NOT NULL DEFAULT 0,
  PRIMARY KEY (`idCuenta`, `Mes`),
  CONSTRAINT `fk_saldosmensualescuentas_cuentas` FOREIGN KEY (`idCuenta`) REFERENCES `cuentas` (`idCuenta`) ON DELETE CASCADE
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- Account with its budgets and its monthly debit/credit (entries by month of the entry date, plus ActualizaCuenta postings).
CREATE OR REPLACE VIEW vf_cuentas AS
SELECT c.idCuenta, c.idEjercicio, c.NumeroCuenta, c.Mote, c.Denominacion, c.Observaciones, c.idEmpresaAmortizacion,
  c.PresupuestoEnero, c.PresupuestoFebrero, c.PresupuestoMarzo, c.PresupuestoAbril, c.PresupuestoMayo, c.PresupuestoJunio,
  c.PresupuestoJulio, c.PresupuestoAgosto, c.PresupuestoSeptiembre, c.PresupuestoOctubre, c.PresupuestoNoviembre, c.PresupuestoDiciembre,
  SUM(IF(m.Mes = 1, m.Debe, NULL)) AS DebeEnero, SUM(IF(m.Mes = 2, m.Debe, NULL)) AS DebeFebrero, SUM(IF(m.Mes = 3, m.Debe, NULL)) AS DebeMarzo,
  SUM(IF(m.Mes = 4, m.Debe, NULL)) AS DebeAbril, SUM(IF(m.Mes = 5, m.Debe, NULL)) AS DebeMayo, SUM(IF(m.Mes = 6, m.Debe, NULL)) AS DebeJunio,
  SUM(IF(m.Mes = 7, m.Debe, NULL)) AS DebeJulio, SUM(IF(m.Mes = 8, m.Debe, NULL)) AS DebeAgosto, SUM(IF(m.Mes = 9, m.Debe, NULL)) AS DebeSeptiembre,
  SUM(IF(m.Mes = 10, m.Debe, NULL)) AS DebeOctubre, SUM(IF(m.Mes = 11, m.Debe, NULL)) AS DebeNoviembre, SUM(IF(m.Mes = 12, m.Debe, NULL)) AS DebeDiciembre,
  SUM(IF(m.Mes = 1, m.Haber, NULL)) AS HaberEnero, SUM(IF(m.Mes = 2, m.Haber, NULL)) AS HaberFebrero, SUM(IF(m.Mes = 3, m.Haber, NULL)) AS HaberMarzo,
  SUM(IF(m.Mes = 4, m.Haber, NULL)) AS HaberAbril, SUM(IF(m.Mes = 5, m.Haber, NULL)) AS HaberMayo, SUM(IF(m.Mes = 6, m.Haber, NULL)) AS HaberJunio,
  SUM(IF(m.Mes = 7, m.Haber, NULL)) AS HaberJulio, SUM(IF(m.Mes = 8, m.Haber, NULL)) AS HaberAgosto, SUM(IF(m.Mes = 9, m.Haber, NULL)) AS HaberSeptiembre,
  SUM(IF(m.Mes = 10, m.Haber, NULL)) AS HaberOctubre, SUM(IF(m.Mes = 11, m.Haber, NULL)) AS HaberNoviembre, SUM(IF(m.Mes = 12, m.Haber, NULL)) AS HaberDiciembre,
  IFNULL(SUM(m.Debe), 0) AS TotalDebe, IFNULL(SUM(m.Haber), 0) AS TotalHaber
FROM cuentas c
LEFT JOIN (SELECT ap.idCuenta, MONTH(a.Fecha) AS Mes, ap.Debe, ap.Haber FROM apuntes ap JOIN asientos a ON a.idAsiento = ap.idAsiento
  UNION ALL SELECT s.idCuenta, s.Mes, s.Debe, s.Haber FROM saldosmensualescuentas s) m ON m.idCuenta = c.idCuenta
GROUP BY c.idCuenta;

-- Entry lines with their entry (date, exercise, kind) and account.
CREATE OR REPLACE VIEW v_apuntesextendidos AS
SELECT ap.idApunte, ap.idAsiento, a.Fecha, a.idEjercicio, a.Tipo, ap.idCuenta, c.NumeroCuenta, c.Denominacion, ap.Concepto, ap.NumeroDocumento, ap.Debe, ap.Haber
FROM apuntes ap JOIN asientos a ON a.idAsiento = ap.idAsiento JOIN cuentas c ON c.idCuenta = ap.idCuenta;

-- Entry lines summed by entry and account (the first line's id stands for the group).
CREATE OR REPLACE VIEW v_apuntesagrupados AS
SELECT MIN(ap.idApunte) AS idApunte, ap.idAsiento, ap.idCuenta, SUM(ap.Debe) AS Debe, SUM(ap.Haber) AS Haber
FROM apuntes ap GROUP BY ap.idAsiento, ap.idCuenta;

-- Entry lines still to be sent to HP (no error-free record in actualizacioneshp).
CREATE OR REPLACE VIEW v_act_apuntes AS
SELECT ap.idApunte, ap.idAsiento, ap.idCuenta, ap.Debe, ap.Haber FROM apuntes ap
WHERE NOT EXISTS (SELECT 1 FROM actualizacioneshp h WHERE h.Aplicacion = 'apuntes' AND h.idAplicacion = ap.idApunte AND NOT h.ContieneErrores);

-- Receipt line of a company settlement with the settlement's kind and the policy's company.
CREATE OR REPLACE VIEW v_liquidacionescompaniasrecibostipo AS
SELECT lcr.idLiquidacionesCiaRecibo, lcr.idLiquidacionCia, lcr.idRecibo, lcr.Importe, lc.Fecha, lc.idTipoLiquidacion, tl.Codigo AS CodigoTipoLiquidacion, p.idCompania
FROM liquidacionescompaniasrecibos lcr JOIN liquidacionescompanias lc ON lc.idLiquidacionCia = lcr.idLiquidacionCia
LEFT JOIN enumeraciones tl ON tl.idEnumeracion = lc.idTipoLiquidacion LEFT JOIN recibos r ON r.idRecibo = lcr.idRecibo LEFT JOIN polizassg p ON p.idPoliza = r.idPoliza;

-- Company settlements of kind TIPLIQ.LIQUIDACION with their number of receipts and settled total.
CREATE OR REPLACE VIEW v_liquidacion_cia AS
SELECT lc.idLiquidacionCia, lc.Fecha, lc.Importe, COUNT(lcr.idLiquidacionesCiaRecibo) AS NumeroRecibos, IFNULL(SUM(lcr.Importe), 0) AS ImporteRecibos
FROM liquidacionescompanias lc JOIN enumeraciones tl ON tl.idEnumeracion = lc.idTipoLiquidacion AND tl.Codigo = 'TIPLIQ.LIQUIDACION'
LEFT JOIN liquidacionescompaniasrecibos lcr ON lcr.idLiquidacionCia = lc.idLiquidacionCia GROUP BY lc.idLiquidacionCia;

-- Company settlements of returned receipts (TIPLIQ.DEVUELTO) with their number of receipts and total.
CREATE OR REPLACE VIEW v_liquidacion_cia_devuelto AS
SELECT lc.idLiquidacionCia, lc.Fecha, lc.Importe, COUNT(lcr.idLiquidacionesCiaRecibo) AS NumeroRecibos, IFNULL(SUM(lcr.Importe), 0) AS ImporteRecibos
FROM liquidacionescompanias lc JOIN enumeraciones tl ON tl.idEnumeracion = lc.idTipoLiquidacion AND tl.Codigo = 'TIPLIQ.DEVUELTO'
LEFT JOIN liquidacionescompaniasrecibos lcr ON lcr.idLiquidacionCia = lc.idLiquidacionCia GROUP BY lc.idLiquidacionCia;

-- Last TIPLIQ.LIQUIDACION settlement of each company (through its receipts' policies).
CREATE OR REPLACE VIEW v_ultima_liquidacion_cia AS
SELECT t.idCompania, MAX(t.idLiquidacionCia) AS idLiquidacionCia, MAX(t.Fecha) AS Fecha
FROM v_liquidacionescompaniasrecibostipo t WHERE t.CodigoTipoLiquidacion = 'TIPLIQ.LIQUIDACION' AND t.idCompania IS NOT NULL GROUP BY t.idCompania;

-- Agent settlements with their number of receipts and settled total.
CREATE OR REPLACE VIEW v_liquidacion_agente AS
SELECT la.idLiquidacionAgente, la.idAgente, la.Fecha, la.Importe, COUNT(lar.idliquidacionesagenterecibo) AS NumeroRecibos, IFNULL(SUM(lar.Importe), 0) AS ImporteRecibos
FROM liquidacionesagentes la LEFT JOIN liquidacionesagenterecibos lar ON lar.idLiquidacionesAgente = la.idLiquidacionAgente GROUP BY la.idLiquidacionAgente;

-- Last settlement of each agent.
CREATE OR REPLACE VIEW v_ultima_liquidacion_agente AS
SELECT la.idAgente, MAX(la.idLiquidacionAgente) AS idLiquidacionAgente, MAX(la.Fecha) AS Fecha
FROM liquidacionesagentes la WHERE la.idAgente IS NOT NULL GROUP BY la.idAgente;

-- Company settlement with its kind and the number of companies (and the company's name) of its receipts.
CREATE OR REPLACE VIEW vf_liquidacionesciasextendidas AS
SELECT lc.idLiquidacionCia AS idliquidacioncia, COUNT(DISTINCT p.idCompania) AS NumeroCias, MIN(co.Nombre) AS Cia, lc.ReferenciaHP, lc.Fecha, lc.Importe,
  lc.idAsiento, lc.idPagoLiquidacionCia, tl.Descripcion AS Tipo
FROM liquidacionescompanias lc LEFT JOIN enumeraciones tl ON tl.idEnumeracion = lc.idTipoLiquidacion
LEFT JOIN liquidacionescompaniasrecibos lcr ON lcr.idLiquidacionCia = lc.idLiquidacionCia LEFT JOIN recibos r ON r.idRecibo = lcr.idRecibo
LEFT JOIN polizassg p ON p.idPoliza = r.idPoliza LEFT JOIN companias co ON co.idCompania = p.idCompania
GROUP BY lc.idLiquidacionCia;

-- Agent settlement with its latest e-invoice register record, agent name and kind.
CREATE OR REPLACE VIEW vf_liquidacionesagentesverifactu AS
SELECT la.idLiquidacionAgente, la.Fecha, la.idTipoLiquidacion, la.ReferenciaHP, la.BrutoComisiones, la.BaseImponible, la.IVA, la.IRPF, la.Importe,
  la.NumeroGeneracion, la.idFicheroSEPA, la.idAsiento, la.IdCorreo, la.NumeroFactura, la.FechaFactura, la.idAgente, la.idSerieFactura,
  la.idLiquidacionRectificativa, la.PorcentajeIVA, rv.idRegistro, rv.idRespuestaVerifactu, rv.Operacion, rv.TipoFactura, rv.FechaGeneracion, rv.Estado,
  rv.idRegistroAnterior, rv.Huella, rv.FechaEncadenado, rv.ErrorVerifactu, rv.Aplicacion, rv.idAplicacion, rv.OtrosDatos, rv.idRegistroCorreccion,
  ag.Nombre AS Agente, tl.Descripcion AS TipoLiquidacion
FROM liquidacionesagentes la
LEFT JOIN registrosverifactu rv ON rv.idRegistro = (SELECT MAX(x.idRegistro) FROM registrosverifactu x WHERE x.idAplicacion = la.idLiquidacionAgente)
LEFT JOIN agentes ag ON ag.idAgente = la.idAgente LEFT JOIN enumeraciones tl ON tl.idEnumeracion = la.idTipoLiquidacion;

-- Agrarian commission history summed by agent and policy, with policy, insured, agent, sub-agent and plan/line.
CREATE OR REPLACE VIEW vf_historicocomisiones AS
SELECT h.idCodigoAgente, h.idPolizaAgrario, pa.poliza, pa.fechaPoliza AS fechapoliza, pa.idAsegurado, ase.RazonSocial AS Asegurado, ase.CIF AS CIFAsegurado,
  ag.Nombre AS Agente, s.Nombre AS SubAgente, pl.descripcion AS PlanLineaDescripcion, pl.planLinea AS PlanLinea,
  SUM(h.primaBaseDeCalculo) AS PrimaBaseDeCalculo, SUM(h.incentivoAgente) AS incentivoAgente, SUM(h.comisionAgente) AS comisionAgente,
  MAX(h.fechaLiquidacion) AS fechaLiquidacion, MAX(h.numeroLiquidacion) AS numeroLiquidacion
FROM historicocomisiones h JOIN polizasagrario pa ON pa.idPolizaAgrario = h.idPolizaAgrario
LEFT JOIN entidades ase ON ase.idEntidad = pa.idAsegurado LEFT JOIN agentes ag ON ag.idAgente = h.idCodigoAgente
LEFT JOIN subagentes s ON s.idSubagente = pa.idSubagente LEFT JOIN planeslineas pl ON pl.idPlanLineas = pa.idPlanLinea
GROUP BY h.idCodigoAgente, h.idPolizaAgrario;

-- The same per agent and policy, with the policy's agent and sub-agent ids and the agent's total commission.
CREATE OR REPLACE VIEW vf_liquidacionesagentesagrarios_estadisticas AS
SELECT v.idCodigoAgente, v.idPolizaAgrario, v.poliza, v.fechapoliza, v.idAsegurado, v.Asegurado, v.CIFAsegurado, pa.idAgente, v.Agente,
  pa.idSubagente AS idSubAgente, v.SubAgente, v.PlanLineaDescripcion, v.PlanLinea, v.PrimaBaseDeCalculo, v.incentivoAgente, v.comisionAgente,
  IFNULL(v.comisionAgente, 0) + IFNULL(v.incentivoAgente, 0) AS TotalComisionAgente, v.fechaLiquidacion, v.numeroLiquidacion
FROM vf_historicocomisiones v JOIN polizasagrario pa ON pa.idPolizaAgrario = v.idPolizaAgrario;

-- Receipt line of an agent settlement with the receipt split into live and cancelled amounts, and its policy, holder, company and agents.
CREATE OR REPLACE VIEW vf_liquidacionesagentes_estadisticas AS
SELECT lar.idliquidacionesagenterecibo, la.idLiquidacionAgente AS NumeroLiquidacion, lar.Importe AS ImporteLiquidado, la.Fecha AS FechaLiquidacion,
  r.idRecibo, r.CodigoRecibo, r.FechaEfecto, r.FechaVencimiento, r.FechaPago, r.FechaDevolucionBanco, r.FechaBaja, r.FechaFacturacion,
  IF(r.FechaBaja IS NULL, r.TotalRecibo, 0) AS TotalRecibo, IF(r.FechaBaja IS NULL, r.ComisionReciboPrimaNeta, 0) AS ComisionReciboPrimaNeta,
  IF(r.FechaBaja IS NULL, r.TotalComision, 0) AS TotalComision, IF(r.FechaBaja IS NULL, r.ComisionAgente, 0) AS ComisionAgente,
  IF(r.FechaBaja IS NULL, r.ComisionSeltefenPrimaNeta, 0) AS ComisionSeltefenPrimaNeta, IF(r.FechaBaja IS NULL, r.ComisionPrevista, 0) AS ComisionPrevista,
  IF(r.FechaBaja IS NULL, r.SeltefenComisionTotal, 0) AS SeltefenComisionTotal,
  IF(r.FechaBaja IS NULL, 0, r.TotalRecibo) AS TotalReciboAnulado, IF(r.FechaBaja IS NULL, 0, r.ComisionReciboPrimaNeta) AS ComisionReciboPrimaNetaAnulado,
  IF(r.FechaBaja IS NULL, 0, r.TotalComision) AS TotalComisionAnulado, IF(r.FechaBaja IS NULL, 0, r.ComisionAgente) AS ComisionAgenteAnulado,
  IF(r.FechaBaja IS NULL, 0, r.ComisionSeltefenPrimaNeta) AS ComisionSeltefenPrimaNetaAnulado, IF(r.FechaBaja IS NULL, 0, r.ComisionPrevista) AS ComisionPrevistaAnulado,
  IF(r.FechaBaja IS NULL, 0, r.SeltefenComisionTotal) AS SeltefenComisionTotalAnulado,
  IF(r.FechaBaja IS NULL, 1, 0) AS EsRecibo, IF(r.FechaBaja IS NULL, 0, 1) AS EsAnulacion,
  co.Nombre AS Compania, co.Codigo AS CodigoCia, p.idRamo, ra.Descripcion AS Ramo, fa.Descripcion AS FamiliaRamo,
  IFNULL(t.RazonSocial, CONCAT_WS(' ', t.Nombre, t.Apellidos)) AS Tomador, t.CIF AS CIFTomador, IFNULL(ep.Telefono1, t.Telefono1) AS Telefono1Tomador,
  IFNULL(ep.Telefono2, t.Telefono2) AS Telefono2Tomador, IFNULL(ep.Email, t.Email) AS EmailTomador,
  cb.Descripcion AS CausaBaja, cb.Oculto AS CausaBajaOculta, tr.Descripcion AS TipoRecibo,
  IF(tr.Codigo = 'TRC.CX', 'CARTERA', 'NUEVA PRODUCCIÓN') AS TipoProduccion, p.NumeroPoliza, CONCAT(IFNULL(co.Nombre, ''), '/', IFNULL(p.NumeroPoliza, '')) AS CiaNumeroPoliza,
  p.NumeroSuplemento, ag.Codigo AS CodigoAgente, r.idAgente, ag.Nombre AS Agente, sup.Nombre AS SubAgenteSuperior, IFNULL(NULLIF(ag.Oficina, ''), '-') AS Oficina,
  s.Nombre AS SubAgente, s.Codigo AS CodigoSubAgente, cd.Codigo AS CodigoCausaDevolucion
FROM liquidacionesagenterecibos lar JOIN liquidacionesagentes la ON la.idLiquidacionAgente = lar.idLiquidacionesAgente
JOIN recibos r ON r.idRecibo = lar.idRecibo JOIN polizassg p ON p.idPoliza = r.idPoliza
LEFT JOIN companias co ON co.idCompania = p.idCompania LEFT JOIN ramos ra ON ra.idRamo = p.idRamo LEFT JOIN enumeraciones fa ON fa.idEnumeracion = ra.idFamilia
LEFT JOIN entidadespolizas ep ON ep.idEntidadPoliza = (SELECT MIN(x.idEntidadPoliza) FROM entidadespolizas x WHERE x.idPoliza = p.idPoliza AND x.EsTomador)
LEFT JOIN entidades t ON t.idEntidad = ep.idEntidad
LEFT JOIN enumeraciones cb ON cb.idEnumeracion = r.idCausaBaja LEFT JOIN enumeraciones tr ON tr.idEnumeracion = r.idTipo
LEFT JOIN enumeraciones cd ON cd.idEnumeracion = r.idCausaDevolucion LEFT JOIN agentes ag ON ag.idAgente = r.idAgente
LEFT JOIN subagentes s ON s.idSubagente = r.idSubagente
LEFT JOIN subagentes sup ON sup.idSubagente = (SELECT MIN(y.idSubagente) FROM subagentes y WHERE y.idAgente = s.idAgente AND y.Codigo = CONCAT(LEFT(s.Codigo, 2), '00'));

-- Receipt line of a company settlement with the whole receipt, its policy, holder, company, agents and the settlement's kind.
CREATE OR REPLACE VIEW vf_liquidacionesrecibosextendidas AS
SELECT lcr.idLiquidacionesCiaRecibo, r.idRecibo, r.NumeroRecibo, r.idAgente, r.idSubagente, r.idReciboAsociado, r.idTipoPago, r.idRemesa, r.idDuracion, r.idTipo,
  r.FechaExpedicion, r.FechaEfecto, r.FechaVencimiento, r.FechaPago, r.FechaDevolucionBanco, r.idCausaDevolucion, r.FechaBaja, r.idCausaBaja, r.FechaFacturacion,
  r.FechaCartaRemesaCobroDirecto, r.FechaCartaDevuelto, r.FechaCartaImperativoLegal, r.FechaCartaAvisoAgente, r.FechaCartaEnvioRecibo, r.FechaImpresionTalon,
  r.FechaImpresionRecibo, r.Observaciones, r.PrimaNeta, r.BonificacionORecargo, r.Consorcio, r.Impuesto, r.RecargoExterno, r.TotalRecibo,
  r.ComisionReciboPrimaNeta, r.PorcentajeReciboPrimaNeta, r.TotalComision, r.PorcentajeComisionAgente, r.ComisionAgente, r.ComisionSeltefenPrimaNeta,
  r.SeltefenRecargoExterno, r.SeltefenComisionConsorcio, r.SeltefenComisionTotal, r.IBAN, r.idPoliza, r.BaseComisionAgente, r.PorcentajeBaseComisionAgente,
  r.PorcentajeComisionPrevista, r.ComisionPrevista, r.idSituacion, r.FechaRecepcionCia, r.CodigoRecibo, r.idAsientoFacturacion, r.idAsientoDevueltoBanco,
  r.FechaAsientoDevueltoBanco, p.idCompania, co.Nombre AS Compania, co.Codigo AS CodigoCia, ra.Descripcion AS Ramo, fa.Descripcion AS FamiliaRamo,
  IFNULL(t.RazonSocial, CONCAT_WS(' ', t.Nombre, t.Apellidos)) AS Tomador, t.CIF AS CIFTomador, IFNULL(ep.Telefono1, t.Telefono1) AS Telefono1Tomador,
  IFNULL(ep.Telefono2, t.Telefono2) AS Telefono2Tomador, IFNULL(ep.Email, t.Email) AS EmailTomador,
  (SELECT MAX(d.Fecha) FROM documentospolizassg d JOIN documentosasolicitar da ON da.idDocumento = d.idDocumentoASolicitar
    JOIN enumeraciones md ON md.idEnumeracion = da.idTipo AND md.Codigo = 'DOCRAM.MDTO' WHERE d.idPoliza = p.idPoliza AND d.idFichero IS NOT NULL) AS FechaMandato,
  cb.Descripcion AS CausaBaja, si.Descripcion AS Situacion, tr.Descripcion AS TipoRecibo, p.NumeroPoliza, p.NumeroSuplemento, p.BienesAsegurados, p.Matricula,
  p.Coberturas, ag.Codigo AS CodigoAgente, ag.Nombre AS Agente, sup.Nombre AS SubAgenteSuperior, IFNULL(NULLIF(ag.Oficina, ''), '-') AS Oficina, s.Nombre AS SubAgente, s.Codigo AS CodigoSubAgente,
  (SELECT MAX(la.Fecha) FROM liquidacionesagenterecibos x JOIN liquidacionesagentes la ON la.idLiquidacionAgente = x.idLiquidacionesAgente WHERE x.idRecibo = r.idRecibo) AS FechaLiquidacionAgente,
  cd.Codigo AS CodigoCausaDevolucion, UPPER(tl.Descripcion) AS DescripcionTipoLiquidacion, tl.Codigo AS CodigoTipoLiquidacion,
  lc.idPagoLiquidacionCia, lc.idLiquidacionCia, lc.NumeroGeneracion
FROM liquidacionescompaniasrecibos lcr JOIN liquidacionescompanias lc ON lc.idLiquidacionCia = lcr.idLiquidacionCia
JOIN recibos r ON r.idRecibo = lcr.idRecibo JOIN polizassg p ON p.idPoliza = r.idPoliza
LEFT JOIN enumeraciones tl ON tl.idEnumeracion = lc.idTipoLiquidacion
LEFT JOIN companias co ON co.idCompania = p.idCompania LEFT JOIN ramos ra ON ra.idRamo = p.idRamo LEFT JOIN enumeraciones fa ON fa.idEnumeracion = ra.idFamilia
LEFT JOIN entidadespolizas ep ON ep.idEntidadPoliza = (SELECT MIN(x.idEntidadPoliza) FROM entidadespolizas x WHERE x.idPoliza = p.idPoliza AND x.EsTomador)
LEFT JOIN entidades t ON t.idEntidad = ep.idEntidad
LEFT JOIN enumeraciones cb ON cb.idEnumeracion = r.idCausaBaja LEFT JOIN enumeraciones si ON si.idEnumeracion = r.idSituacion
LEFT JOIN enumeraciones tr ON tr.idEnumeracion = r.idTipo LEFT JOIN enumeraciones cd ON cd.idEnumeracion = r.idCausaDevolucion
LEFT JOIN agentes ag ON ag.idAgente = r.idAgente LEFT JOIN subagentes s ON s.idSubagente = r.idSubagente

LEFT JOIN subagentes sup ON sup.idSubagente = (SELECT MIN(y.idSubagente) FROM subagentes y WHERE y.idAgente = s.idAgente AND y.Codigo = CONCAT(LEFT(s.Codigo, 2), '00'));
