-- Files without their content.
CREATE OR REPLACE VIEW vf_ficherosreducidos AS SELECT f.idFichero, f.Descripcion, f.Fecha, f.idTipo, f.Observaciones, f.NombreFichero, f.idAplicacion FROM ficheros f;

-- Mandatory policy documents not checked and with no file attached yet.
CREATE OR REPLACE VIEW v_documentos_pendientes_subir AS SELECT d.idDocumento, d.idPoliza FROM documentospolizassg d WHERE d.Obligatorio AND d.FechaComprobacion IS NULL AND d.idFichero IS NULL;

-- Policy documents with a file that nobody has checked yet.
CREATE OR REPLACE VIEW v_documentos_pendientes_comprobacion AS SELECT d.idDocumento, d.idPoliza FROM documentospolizassg d WHERE d.idFichero IS NOT NULL AND d.FechaComprobacion IS NULL;

-- Policy documents pending upload or check.
CREATE OR REPLACE VIEW v_documentospendientes AS SELECT idDocumento, idPoliza FROM v_documentos_pendientes_subir UNION ALL SELECT idDocumento, idPoliza FROM v_documentos_pendientes_comprobacion;

-- Number of actions recorded on each claim.
CREATE OR REPLACE VIEW v_numero_gestiones_siniestros AS SELECT s.idSiniestro, COUNT(g.idGestionSiniestro) AS NumeroGestiones FROM siniestros s LEFT JOIN gestionessiniestros g ON g.idSiniestro = s.idSiniestro GROUP BY s.idSiniestro;

-- Parties that hold at least one general or agricultural policy.
CREATE OR REPLACE VIEW v_tomadores AS SELECT ep.idEntidad FROM entidadespolizas ep WHERE ep.EsTomador UNION SELECT pa.idTomador FROM polizasagrario pa WHERE pa.idTomador IS NOT NULL;

-- Parties changed (audit log) since the last update of the ENTIDADES application.
CREATE OR REPLACE VIEW v_act_entidades AS SELECT e.idEntidad FROM entidades e WHERE EXISTS (SELECT 1 FROM logs l WHERE l.Tabla = 'ENTIDADES' AND l.idRegistro = e.idEntidad AND l.Fecha > IFNULL((SELECT MAX(a.FechaUltimaActualizacion) FROM actualizacioneshp a WHERE a.Aplicacion = 'ENTIDADES'), '1000-01-01'));

-- Policies changed (audit log) since the last update of the POLIZASSG application.
CREATE OR REPLACE VIEW v_act_polizassg AS SELECT p.idPoliza FROM polizassg p WHERE EXISTS (SELECT 1 FROM logs l WHERE l.Tabla = 'POLIZASSG' AND l.idRegistro = p.idPoliza AND l.Fecha > IFNULL((SELECT MAX(a.FechaUltimaActualizacion) FROM actualizacioneshp a WHERE a.Aplicacion = 'POLIZASSG'), '1000-01-01'));

-- Policy with its company, branch, holder (first holder link), agent, sub-agent, descriptions and pending documents.
CREATE OR REPLACE VIEW vf_polizasextendidas AS SELECT p.idPoliza, p.FechaAlta, p.FechaEnvioCompania, p.NumeroPoliza, p.FechaReciboCompania, p.FechaEfecto, p.FechaVencimiento, p.idCompania, p.idRamo, p.idAgente, p.idSubagente AS idSubAgente, p.idTipoCobro, p.Matricula, p.idModelo, p.NumeroSuplemento, p.idUsuario, p.FechaBaja, p.idCausaBaja, p.FechaIncorporacionPropuesta, p.RechazoSuplemento, p.idMultitarificador, p.BienesAsegurados, p.Coberturas, p.Garantias, p.Observaciones, p.idTipoPago, p.FechaMandato, p.NumeroDirectorio, p.IBAN, p.DescripcionSuplemento, p.idDuracion, p.idSituacion, p.idFicheroPresupuesto, p.FechaAceptacionPresupuesto, p.idOrigenPresupuesto, p.ReferenciaSeltefen,
  c.Nombre AS Compania, c.Codigo AS CodigoCia, c.PlazoRetornoComision, r.Descripcion AS Ramo, fr.Descripcion AS FamiliaRamo,
  e.RazonSocial AS Tomador, e.CIF AS CIFTomador, IFNULL(ep.Telefono1, e.Telefono1) AS Telefono1Tomador, IFNULL(ep.Telefono2, e.Telefono2) AS Telefono2Tomador, e.FechaNacimiento AS FechaNacimientoTomador, IFNULL(ep.Email, e.Email) AS EmailTomador,
  d.Direccion AS DireccionTomador, d.CodigoPostal AS CodigoPostalTomador, m.Nombre AS PoblacionTomador, pr.Nombre AS ProvinciaTomador, e.CuentaContable AS CuentaContableTomador,
  cb.Descripcion AS CausaBaja, tp.Descripcion AS TipoPago, u.Nombre AS Usuario, a.Codigo AS CodigoAgente, a.Nombre AS Agente, IFNULL(NULLIF(a.Oficina, ''), '-') AS Oficina, s.Nombre AS SubAgente, s.Codigo AS CodigoSubAgente,
  (SELECT COUNT(*) FROM v_documentos_pendientes_subir x WHERE x.idPoliza = p.idPoliza) AS DocumentosPendientesSubir,
  (SELECT COUNT(*) FROM v_documentos_pendientes_comprobacion x WHERE x.idPoliza = p.idPoliza) AS DocumentosPendientesComprobar, p.FechaDocumentosSuplementoRevisado
FROM polizassg p
  LEFT JOIN companias c ON c.idCompania = p.idCompania
  LEFT JOIN ramos r ON r.idRamo = p.idRamo
  LEFT JOIN enumeraciones fr ON fr.idEnumeracion = r.idFamilia
  LEFT JOIN entidadespolizas ep ON ep.idEntidadPoliza = (SELECT MIN(x.idEntidadPoliza) FROM entidadespolizas x WHERE x.idPoliza = p.idPoliza AND x.EsTomador)
  LEFT JOIN entidades e ON e.idEntidad = ep.idEntidad
  LEFT JOIN direcciones d ON d.idDireccion = IFNULL(ep.idDireccion, e.idDireccionPrincipal)
  LEFT JOIN municipios m ON m.CodigoMunicipio = d.CodigoMunicipio
  LEFT JOIN provincias pr ON pr.CodigoProvincia = m.CodigoProvincia
  LEFT JOIN enumeraciones cb ON cb.idEnumeracion = p.idCausaBaja
  LEFT JOIN enumeraciones tp ON tp.idEnumeracion = p.idTipoPago
  LEFT JOIN usuarios u ON u.idUsuario = p.idUsuario
  LEFT JOIN agentes a ON a.idAgente = p.idAgente
  LEFT JOIN subagentes s ON s.idSubagente = p.idSubagente;

-- Obsolete copy of the extended policy view, same columns.
CREATE OR REPLACE VIEW vf_polizasextendidas_obsoleta AS SELECT * FROM vf_polizasextendidas;

-- One row per policy for statistics.
CREATE OR REPLACE VIEW vf_polizassg_estadisticas AS SELECT o.idPoliza, o.NumeroPoliza, o.NumeroSuplemento, o.FechaEfecto, o.FechaBaja, o.Compania, o.CodigoCia, o.idRamo, o.Ramo, o.FamiliaRamo, o.Tomador, o.CIFTomador, o.Telefono1Tomador, o.Telefono2Tomador, o.EmailTomador, o.CausaBaja, cb.Oculto AS CausaBajaOculta, o.TipoPago, o.CodigoAgente, o.Agente, o.Oficina, o.SubAgente, o.CodigoSubAgente
FROM vf_polizasextendidas o LEFT JOIN enumeraciones cb ON cb.idEnumeracion = o.idCausaBaja;

-- Policy document with its policy, file, users, mail and requested document type.
CREATE OR REPLACE VIEW vf_documentospolizassgextendidas AS SELECT o.NumeroPoliza, o.NumeroSuplemento, o.FechaAlta, o.FechaBaja, o.idCausaBaja, o.Tomador, o.CIFTomador, o.Matricula, o.Compania, o.CodigoCia, o.Agente, o.CodigoAgente, o.FechaDocumentosSuplementoRevisado, o.FechaAceptacionPresupuesto, o.IBAN,
  d.idDocumento, d.Tipo, d.Descripcion, d.idPoliza, d.idDocumentoASolicitar, d.idFichero, d.FechaComprobacion, d.idUsuarioComprueba, d.idCorreoSeltefen, d.Obligatorio, d.Fecha, d.idUsuarioAdjuntaFichero,
  f.NombreFichero, uc.Nombre AS UsuarioComprueba, ua.Nombre AS UsuarioAdjunta, co.FechaEnvio AS FechaEnvioCorreo, co.Destinatario AS DestinatarioCorreo, td.Descripcion AS TipoDocumento
FROM documentospolizassg d
  JOIN vf_polizasextendidas o ON o.idPoliza = d.idPoliza
  LEFT JOIN vf_ficherosreducidos f ON f.idFichero = d.idFichero
  LEFT JOIN usuarios uc ON uc.idUsuario = d.idUsuarioComprueba
  LEFT JOIN usuarios ua ON ua.idUsuario = d.idUsuarioAdjuntaFichero
  LEFT JOIN correos co ON co.idcorreo = d.idCorreoSeltefen
  LEFT JOIN documentosasolicitar ds ON ds.idDocumento = d.idDocumentoASolicitar
  LEFT JOIN enumeraciones td ON td.idEnumeracion = ds.idTipo;

-- Agricultural policy with its plan line, group, collective, agent, company, holder and insured.
CREATE OR REPLACE VIEW vf_polagrextendidas AS SELECT pa.idPolizaAgrario, pa.referenciaHP, pa.fechaPropuesta, pa.poliza, pa.fechaPoliza, pa.idPlanLinea, pl.descripcion AS PlanLineaDescripcion, pl.planLinea AS PlanLinea, pa.idColectivo, col.descripcion AS Colectivo,
  pa.idAgente, a.Nombre AS Agente, a.Codigo AS CodigoAgente, pa.idCia, c.Nombre AS Compania, pa.idTomador, t.RazonSocial AS Tomador, t.CIF AS CIFTomador, pa.idAsegurado, ase.RazonSocial AS Asegurado, ase.CIF AS CIFAsegurado, pa.idDomicilioAsegurado,
  pa.hectareas, pa.animales, pa.descuentoBonificacion, pa.directorio, pa.fraccionada, pa.porcentajeAplicado, pa.primaComercial, pa.bonificacionRecargo, pa.primaComercialNeta, pa.recargoFLCCS, pa.recargoPrima, pa.subvencionENESA, pa.subvencionCCAA, pa.aCargoTomador, pa.segunAgroSeguro, pa.diferencia, pa.observaciones, pa.gastoGestionInterna,
  pa.comisionesIncentivoAgente, pa.comisionesComisionAgente, pa.comisionesIncentivoSeltefen, pa.comisionesComisionSeltefen, pa.comisionesNIFNuevo, pa.comisionesTomadorPropio, pa.totalComisiones,
  pa.previstasIncentivoAgente, pa.previstasComisionAgente, pa.previstasIncentivoSeltefen, pa.previstasComisionSeltefen, pa.previstasNIFNuevo, pa.previstasTomadorPropio, pa.totalPrevistas,
  pa.idSubagente, pa.emailAsegurado, pa.telefono1Asegurado, pa.telefono2Asegurado, pa.anoContable, pa.trimestreContable,
  d.Direccion AS DireccionAsegurado, d.CodigoMunicipio AS CodigoMunicipioAsegurado, d.CodigoPostal AS CodigoPostalAsegurado, m.Nombre AS NombreMunicipioAsegurado, m.CodigoProvincia AS CodigoProvinciaAsegurado, pr.Nombre AS NombreProvinciaAsegurado, g.Descripcion AS Grupo
FROM polizasagrario pa
  LEFT JOIN planeslineas pl ON pl.idPlanLineas = pa.idPlanLinea
  LEFT JOIN enumeraciones g ON g.idEnumeracion = pl.idGrupo
  LEFT JOIN colectivos col ON col.idColectivo = pa.idColectivo
  LEFT JOIN agentes a ON a.idAgente = pa.idAgente
  LEFT JOIN companias c ON c.idCompania = pa.idCia
  LEFT JOIN entidades t ON t.idEntidad = pa.idTomador
  LEFT JOIN entidades ase ON ase.idEntidad = pa.idAsegurado
  LEFT JOIN direcciones d ON d.idDireccion = pa.idDomicilioAsegurado
  LEFT JOIN municipios m ON m.CodigoMunicipio = d.CodigoMunicipio
  LEFT JOIN provincias pr ON pr.CodigoProvincia = m.CodigoProvincia;

-- Claim with its policy data, creating user and number of actions.
CREATE OR REPLACE VIEW vf_siniestrosextendidos AS SELECT s.idSiniestro, s.idPoliza, s.ReferenciaCompania, s.idCulpa, s.FechaAccidente, s.idTramitacion, s.FechaCierre, s.PendienteDeCobro, s.CantidadPagarSeltefen, s.idEntidadContrario, s.DanosCliente, s.DanosContrario, s.idEntidadTaller, s.Observaciones, s.idUsuarioModificador, s.idUsuarioCreador, s.FechaModificacion,
  s.MatriculaContrario, s.ReferenciaSeltefenHP, s.DescripcionSiniestro, s.NumeroPolizaContrario, s.CiaContrario, s.BienContrario, s.FechaAlta, s.BienesAsegurados, s.FechaProximoRecordatorio,
  o.Compania, o.Ramo, o.Tomador, o.CIFTomador, o.Telefono1Tomador, o.Telefono2Tomador, o.EmailTomador, o.CausaBaja, o.NumeroPoliza, o.NumeroSuplemento, o.BienesAsegurados AS BienesAseguradosPoliza, o.Matricula, o.Agente, o.SubAgente, o.idAgente, o.CodigoSubAgente, o.FechaAlta AS FechaAltaPoliza,
  u.Nombre AS NombreUsuario, n.NumeroGestiones
FROM siniestros s
  LEFT JOIN vf_polizasextendidas o ON o.idPoliza = s.idPoliza
  LEFT JOIN usuarios u ON u.idUsuario = s.idUsuarioCreador
  LEFT JOIN v_numero_gestiones_siniestros n ON n.idSiniestro = s.idSiniestro;

-- One row per claim for statistics.
CREATE OR REPLACE VIEW vf_siniestros_estadisticas AS SELECT s.idSiniestro, s.idCulpa, cu.Descripcion AS Culpa, s.FechaAccidente, s.idTramitacion, s.FechaCierre, s.PendienteDeCobro, s.CantidadPagarSeltefen, s.FechaAlta,
  o.Compania, o.CodigoCia, o.idRamo, o.Ramo, o.FamiliaRamo, o.Tomador, o.CIFTomador, o.Telefono1Tomador, o.Telefono2Tomador, o.EmailTomador, o.CodigoAgente, o.Agente, o.Oficina, o.CodigoSubAgente, o.SubAgente, n.NumeroGestiones
FROM siniestros s
  LEFT JOIN vf_polizasextendidas o ON o.idPoliza = s.idPoliza
  LEFT JOIN enumeraciones cu ON cu.idEnumeracion = s.idCulpa
  LEFT JOIN v_numero_gestiones_siniestros n ON n.idSiniestro = s.idSiniestro;

-- Claim received from a company file, with its policy, holder, company and place.
CREATE OR REPLACE VIEW vf_siniestros_eiac_extendidos AS SELECT se.idSiniestroEIAC, se.idSiniestro, se.idPoliza, se.NumeroPoliza, se.NumeroSuplemento, se.idFicheroCompania, se.idSiniestroEntidad, se.FechaDeclaracion, se.FechaOcurrencia, se.PosicionSiniestro, se.DescripcionSiniestro, se.TipologiaSiniestro, se.ImporteIndemnizacion, se.ImporteReserva, se.idLugarSiniestro, se.idCompania, se.SituacionSeltefen, se.FechaSituacion, se.idUsuarioSituacion,
  o.FechaEfecto, o.Tomador, c.Nombre AS Compania, d.Direccion
FROM siniestros_eiac se
  LEFT JOIN vf_polizasextendidas o ON o.idPoliza = se.idPoliza
  LEFT JOIN companias c ON c.idCompania = se.idCompania
  LEFT JOIN direcciones d ON d.idDireccion = se.idLugarSiniestro;
